Partial Class FrmMain
    Inherits System.Windows.Forms.Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Panel_PlayList = New System.Windows.Forms.Panel()
        Me.PictureBox_Training1 = New System.Windows.Forms.PictureBox()
        Me.PlaylistView = New DJMusicMixer.playlistctrl()
        Me.Panel_Playlist_Buttons = New System.Windows.Forms.Panel()
        Me.Panel_Playlist_Status = New System.Windows.Forms.Panel()
        Me.Button_Add_Playlist = New System.Windows.Forms.Button()
        Me.Button_Remove_Playlist = New System.Windows.Forms.Button()
        Me.Button_RemoveAll_Playlist = New System.Windows.Forms.Button()
        Me.Button_OpenPlaylist_Playlist = New System.Windows.Forms.Button()
        Me.Button_SavePlaylist_Playlist = New System.Windows.Forms.Button()
        Me.Button_ViewList_Playlist = New System.Windows.Forms.Button()
        Me.Button_ViewColumn_Playlist = New System.Windows.Forms.Button()
        Me.Button_Tag_Playlist = New System.Windows.Forms.Button()
        Me.Button_AutoMixPlaylist = New System.Windows.Forms.Button()
        Me.Button_AutoMix_Loop = New System.Windows.Forms.Button()
        Me.Button_LoadOnDeckA = New System.Windows.Forms.Button()
        Me.Button_LoadOnDeckB = New System.Windows.Forms.Button()
        Me.PictureBox_FullWave_PLAYER_MONITOR = New System.Windows.Forms.PictureBox()
        Me.PictureBox_Playlist_Headphone = New System.Windows.Forms.PictureBox()
        Me.Button_Playlist_Play = New System.Windows.Forms.Button()
        Me.Label_Playlist_TotalItems = New System.Windows.Forms.Label()
        Me.Label_Playlist_TimeInfo = New System.Windows.Forms.Label()
        Me.Label_Playlist_SelectedItemsTime = New System.Windows.Forms.Label()
        Me.Panel_Sampler = New System.Windows.Forms.Panel()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label_Sampler_NAME1 = New System.Windows.Forms.Label()
        Me.Button_Sampler_FX1 = New System.Windows.Forms.Button()
        Me.Button_Sampler_TriggerMode1 = New System.Windows.Forms.Button()
        Me.Panel_Sampler1 = New System.Windows.Forms.Panel()
        Me.Button_Sampler1 = New System.Windows.Forms.Button()
        Me.ProgressBar_Sampler1 = New System.Windows.Forms.Panel()
        Me.ProgressBarSampler1 = New System.Windows.Forms.Panel()
        Me.Panel_Sampler2 = New System.Windows.Forms.Panel()
        Me.Button_Sampler2 = New System.Windows.Forms.Button()
        Me.ProgressBar_Sampler2 = New System.Windows.Forms.Panel()
        Me.ProgressBarSampler2 = New System.Windows.Forms.Panel()
        Me.Panel_Sampler3 = New System.Windows.Forms.Panel()
        Me.Button_Sampler3 = New System.Windows.Forms.Button()
        Me.ProgressBar_Sampler3 = New System.Windows.Forms.Panel()
        Me.ProgressBarSampler3 = New System.Windows.Forms.Panel()
        Me.Panel_Sampler4 = New System.Windows.Forms.Panel()
        Me.Button_Sampler4 = New System.Windows.Forms.Button()
        Me.ProgressBar_Sampler4 = New System.Windows.Forms.Panel()
        Me.ProgressBarSampler4 = New System.Windows.Forms.Panel()
        Me.Panel_Sampler5 = New System.Windows.Forms.Panel()
        Me.Button_Sampler5 = New System.Windows.Forms.Button()
        Me.ProgressBar_Sampler5 = New System.Windows.Forms.Panel()
        Me.ProgressBarSampler5 = New System.Windows.Forms.Panel()
        Me.Panel_Sampler6 = New System.Windows.Forms.Panel()
        Me.Button_Sampler6 = New System.Windows.Forms.Button()
        Me.ProgressBar_Sampler6 = New System.Windows.Forms.Panel()
        Me.ProgressBarSampler6 = New System.Windows.Forms.Panel()
        Me.Panel_Sampler7 = New System.Windows.Forms.Panel()
        Me.Button_Sampler7 = New System.Windows.Forms.Button()
        Me.ProgressBar_Sampler7 = New System.Windows.Forms.Panel()
        Me.ProgressBarSampler7 = New System.Windows.Forms.Panel()
        Me.Panel_Sampler8 = New System.Windows.Forms.Panel()
        Me.Button_Sampler8 = New System.Windows.Forms.Button()
        Me.ProgressBar_Sampler8 = New System.Windows.Forms.Panel()
        Me.ProgressBarSampler8 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label_Sampler_NAME2 = New System.Windows.Forms.Label()
        Me.Button_Sampler_FX2 = New System.Windows.Forms.Button()
        Me.Button_Sampler_TriggerMode2 = New System.Windows.Forms.Button()
        Me.Panel_Sampler9 = New System.Windows.Forms.Panel()
        Me.Button_Sampler9 = New System.Windows.Forms.Button()
        Me.ProgressBar_Sampler9 = New System.Windows.Forms.Panel()
        Me.ProgressBarSampler9 = New System.Windows.Forms.Panel()
        Me.Panel_Sampler10 = New System.Windows.Forms.Panel()
        Me.Button_Sampler10 = New System.Windows.Forms.Button()
        Me.ProgressBar_Sampler10 = New System.Windows.Forms.Panel()
        Me.ProgressBarSampler10 = New System.Windows.Forms.Panel()
        Me.Panel_Sampler11 = New System.Windows.Forms.Panel()
        Me.Button_Sampler11 = New System.Windows.Forms.Button()
        Me.ProgressBar_Sampler11 = New System.Windows.Forms.Panel()
        Me.ProgressBarSampler11 = New System.Windows.Forms.Panel()
        Me.Panel_Sampler12 = New System.Windows.Forms.Panel()
        Me.Button_Sampler12 = New System.Windows.Forms.Button()
        Me.ProgressBar_Sampler12 = New System.Windows.Forms.Panel()
        Me.ProgressBarSampler12 = New System.Windows.Forms.Panel()
        Me.Panel_Sampler13 = New System.Windows.Forms.Panel()
        Me.Button_Sampler13 = New System.Windows.Forms.Button()
        Me.ProgressBar_Sampler13 = New System.Windows.Forms.Panel()
        Me.ProgressBarSampler13 = New System.Windows.Forms.Panel()
        Me.Panel_Sampler14 = New System.Windows.Forms.Panel()
        Me.Button_Sampler14 = New System.Windows.Forms.Button()
        Me.ProgressBar_Sampler14 = New System.Windows.Forms.Panel()
        Me.ProgressBarSampler14 = New System.Windows.Forms.Panel()
        Me.Panel_Sampler15 = New System.Windows.Forms.Panel()
        Me.Button_Sampler15 = New System.Windows.Forms.Button()
        Me.ProgressBar_Sampler15 = New System.Windows.Forms.Panel()
        Me.ProgressBarSampler15 = New System.Windows.Forms.Panel()
        Me.Panel_Sampler16 = New System.Windows.Forms.Panel()
        Me.Button_Sampler16 = New System.Windows.Forms.Button()
        Me.ProgressBar_Sampler16 = New System.Windows.Forms.Panel()
        Me.ProgressBarSampler16 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label_Sampler_NAME3 = New System.Windows.Forms.Label()
        Me.Button_Sampler_FX3 = New System.Windows.Forms.Button()
        Me.Button_Sampler_TriggerMode3 = New System.Windows.Forms.Button()
        Me.Panel_Sampler17 = New System.Windows.Forms.Panel()
        Me.Button_Sampler17 = New System.Windows.Forms.Button()
        Me.ProgressBar_Sampler17 = New System.Windows.Forms.Panel()
        Me.ProgressBarSampler17 = New System.Windows.Forms.Panel()
        Me.Panel_Sampler18 = New System.Windows.Forms.Panel()
        Me.Button_Sampler18 = New System.Windows.Forms.Button()
        Me.ProgressBar_Sampler18 = New System.Windows.Forms.Panel()
        Me.ProgressBarSampler18 = New System.Windows.Forms.Panel()
        Me.Panel_Sampler19 = New System.Windows.Forms.Panel()
        Me.Button_Sampler19 = New System.Windows.Forms.Button()
        Me.ProgressBar_Sampler19 = New System.Windows.Forms.Panel()
        Me.ProgressBarSampler19 = New System.Windows.Forms.Panel()
        Me.Panel_Sampler20 = New System.Windows.Forms.Panel()
        Me.Button_Sampler20 = New System.Windows.Forms.Button()
        Me.ProgressBar_Sampler20 = New System.Windows.Forms.Panel()
        Me.ProgressBarSampler20 = New System.Windows.Forms.Panel()
        Me.Panel_Sampler21 = New System.Windows.Forms.Panel()
        Me.Button_Sampler21 = New System.Windows.Forms.Button()
        Me.ProgressBar_Sampler21 = New System.Windows.Forms.Panel()
        Me.ProgressBarSampler21 = New System.Windows.Forms.Panel()
        Me.Panel_Sampler22 = New System.Windows.Forms.Panel()
        Me.Button_Sampler22 = New System.Windows.Forms.Button()
        Me.ProgressBar_Sampler22 = New System.Windows.Forms.Panel()
        Me.ProgressBarSampler22 = New System.Windows.Forms.Panel()
        Me.Panel_Sampler23 = New System.Windows.Forms.Panel()
        Me.Button_Sampler23 = New System.Windows.Forms.Button()
        Me.ProgressBar_Sampler23 = New System.Windows.Forms.Panel()
        Me.ProgressBarSampler23 = New System.Windows.Forms.Panel()
        Me.Panel_Sampler24 = New System.Windows.Forms.Panel()
        Me.Button_Sampler24 = New System.Windows.Forms.Button()
        Me.ProgressBar_Sampler24 = New System.Windows.Forms.Panel()
        Me.ProgressBarSampler24 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Label_Sampler_NAME4 = New System.Windows.Forms.Label()
        Me.Button_Sampler_FX4 = New System.Windows.Forms.Button()
        Me.Button_Sampler_TriggerMode4 = New System.Windows.Forms.Button()
        Me.Panel_Sampler25 = New System.Windows.Forms.Panel()
        Me.Button_Sampler25 = New System.Windows.Forms.Button()
        Me.ProgressBar_Sampler25 = New System.Windows.Forms.Panel()
        Me.ProgressBarSampler25 = New System.Windows.Forms.Panel()
        Me.Panel_Sampler26 = New System.Windows.Forms.Panel()
        Me.Button_Sampler26 = New System.Windows.Forms.Button()
        Me.ProgressBar_Sampler26 = New System.Windows.Forms.Panel()
        Me.ProgressBarSampler26 = New System.Windows.Forms.Panel()
        Me.Panel_Sampler27 = New System.Windows.Forms.Panel()
        Me.Button_Sampler27 = New System.Windows.Forms.Button()
        Me.ProgressBar_Sampler27 = New System.Windows.Forms.Panel()
        Me.ProgressBarSampler27 = New System.Windows.Forms.Panel()
        Me.Panel_Sampler28 = New System.Windows.Forms.Panel()
        Me.Button_Sampler28 = New System.Windows.Forms.Button()
        Me.ProgressBar_Sampler28 = New System.Windows.Forms.Panel()
        Me.ProgressBarSampler28 = New System.Windows.Forms.Panel()
        Me.Panel_Sampler29 = New System.Windows.Forms.Panel()
        Me.Button_Sampler29 = New System.Windows.Forms.Button()
        Me.ProgressBar_Sampler29 = New System.Windows.Forms.Panel()
        Me.ProgressBarSampler29 = New System.Windows.Forms.Panel()
        Me.Panel_Sampler30 = New System.Windows.Forms.Panel()
        Me.Button_Sampler30 = New System.Windows.Forms.Button()
        Me.ProgressBar_Sampler30 = New System.Windows.Forms.Panel()
        Me.ProgressBarSampler30 = New System.Windows.Forms.Panel()
        Me.Panel_Sampler31 = New System.Windows.Forms.Panel()
        Me.Button_Sampler31 = New System.Windows.Forms.Button()
        Me.ProgressBar_Sampler31 = New System.Windows.Forms.Panel()
        Me.ProgressBarSampler31 = New System.Windows.Forms.Panel()
        Me.Panel_Sampler32 = New System.Windows.Forms.Panel()
        Me.Button_Sampler32 = New System.Windows.Forms.Button()
        Me.ProgressBar_Sampler32 = New System.Windows.Forms.Panel()
        Me.ProgressBarSampler32 = New System.Windows.Forms.Panel()
        Me.TableLayoutPanel_MainTabs = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayout_TabButtons = New System.Windows.Forms.TableLayoutPanel()
        Me.Button_Tab1 = New System.Windows.Forms.Button()
        Me.Button_Tab2 = New System.Windows.Forms.Button()
        Me.Button_SamplerSetting = New System.Windows.Forms.Button()
        Me.Panel_Sep1 = New System.Windows.Forms.Panel()
        Me.TableLayoutPanel_PLAYERS = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel_Center = New System.Windows.Forms.Panel()
        Me.Label_ScanningBPM_PLAYER1 = New System.Windows.Forms.Label()
        Me.Panel_PLAYER1 = New System.Windows.Forms.Panel()
        Me.PictureBox_CuePoint1_PLAYER1 = New System.Windows.Forms.PictureBox()
        Me.PictureBox_CuePoint2_PLAYER1 = New System.Windows.Forms.PictureBox()
        Me.PictureBox_CuePoint3_PLAYER1 = New System.Windows.Forms.PictureBox()
        Me.PictureBox_CuePoint4_PLAYER1 = New System.Windows.Forms.PictureBox()
        Me.PictureBox_CuePoint5_PLAYER1 = New System.Windows.Forms.PictureBox()
        Me.PictureBox_CuePoint6_PLAYER1 = New System.Windows.Forms.PictureBox()
        Me.PictureBox_CuePoint7_PLAYER1 = New System.Windows.Forms.PictureBox()
        Me.PictureBox_CuePoint8_PLAYER1 = New System.Windows.Forms.PictureBox()
        Me.Panel_Cue_PLAYER1 = New System.Windows.Forms.Panel()
        Me.TableLayoutPanel_Cue_PLAYER1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Button_Cue1_PLAYER1 = New System.Windows.Forms.Button()
        Me.Button_Cue2_PLAYER1 = New System.Windows.Forms.Button()
        Me.Button_Cue3_PLAYER1 = New System.Windows.Forms.Button()
        Me.Button_Cue4_PLAYER1 = New System.Windows.Forms.Button()
        Me.Button_Cue5_PLAYER1 = New System.Windows.Forms.Button()
        Me.Button_Cue6_PLAYER1 = New System.Windows.Forms.Button()
        Me.Button_Cue7_PLAYER1 = New System.Windows.Forms.Button()
        Me.Button_Cue8_PLAYER1 = New System.Windows.Forms.Button()
        Me.Panel_Effects_PLAYER1 = New System.Windows.Forms.Panel()
        Me.TableLayoutPanel_Effect_PLAYER1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Button_Effect1_PLAYER1 = New System.Windows.Forms.Button()
        Me.Button_Effect2_PLAYER1 = New System.Windows.Forms.Button()
        Me.Button_Effect3_PLAYER1 = New System.Windows.Forms.Button()
        Me.Button_Effect4_PLAYER1 = New System.Windows.Forms.Button()
        Me.Button_Effect5_PLAYER1 = New System.Windows.Forms.Button()
        Me.Button_Effect6_PLAYER1 = New System.Windows.Forms.Button()
        Me.Button_Effect7_PLAYER1 = New System.Windows.Forms.Button()
        Me.Button_Effect8_PLAYER1 = New System.Windows.Forms.Button()
        Me.Button_Effect9_PLAYER1 = New System.Windows.Forms.Button()
        Me.Button_Effect10_PLAYER1 = New System.Windows.Forms.Button()
        Me.Button_Effect11_PLAYER1 = New System.Windows.Forms.Button()
        Me.Button_Effect12_PLAYER1 = New System.Windows.Forms.Button()
        Me.TrackBar_Effect_PLAYER1 = New DJMusicMixer.MyTrackBar()
        Me.Panel_Loop_PLAYER1 = New System.Windows.Forms.Panel()
        Me.TableLayoutPanel_Loop_PLAYER1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Button_LoopBounce1_PLAYER1 = New System.Windows.Forms.Button()
        Me.Button_LoopBounce2_PLAYER1 = New System.Windows.Forms.Button()
        Me.Button_LoopBounce4_PLAYER1 = New System.Windows.Forms.Button()
        Me.Button_LoopBounce12_PLAYER1 = New System.Windows.Forms.Button()
        Me.Button_LoopBounce14_PLAYER1 = New System.Windows.Forms.Button()
        Me.Button_LoopBounce18_PLAYER1 = New System.Windows.Forms.Button()
        Me.Button_LoopBounce116_PLAYER1 = New System.Windows.Forms.Button()
        Me.Button_LoopBounce132_PLAYER1 = New System.Windows.Forms.Button()
        Me.Panel_Loop_InOut_PLAYER1 = New System.Windows.Forms.Panel()
        Me.Button_LoopIn_PLAYER1 = New System.Windows.Forms.Button()
        Me.Button_LoopOut_PLAYER1 = New System.Windows.Forms.Button()
        Me.Button_LoopOnOff_PLAYER1 = New System.Windows.Forms.Button()
        Me.Button_LoopMinus_PLAYER1 = New System.Windows.Forms.Button()
        Me.Button_LoopPlus_PLAYER1 = New System.Windows.Forms.Button()
        Me.Panel_Info_PLAYER1 = New System.Windows.Forms.Panel()
        Me.PictureBox_Cover_PLAYER1 = New System.Windows.Forms.PictureBox()
        Me.Panel_Time_PLAYER1 = New System.Windows.Forms.Panel()
        Me.TableLayoutPanel_Time_PLAYER1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label_Elapsed_PLAYER1 = New System.Windows.Forms.Label()
        Me.Label_Remain_PLAYER1 = New System.Windows.Forms.Label()
        Me.Label_ElapsedTime_PLAYER1 = New System.Windows.Forms.Label()
        Me.Label_RemainTime_PLAYER1 = New System.Windows.Forms.Label()
        Me.Label_FileTitle_PLAYER1 = New System.Windows.Forms.Label()
        Me.Label_Artist_PLAYER1 = New System.Windows.Forms.Label()
        Me.Label_BPM_Title_PLAYER1 = New System.Windows.Forms.Label()
        Me.Label_BPM_PLAYER1 = New System.Windows.Forms.Label()
        Me.Panel_WavePanel_PLAYER1 = New System.Windows.Forms.Panel()
        Me.PictureBox_ScrollingWave_PLAYER1 = New System.Windows.Forms.PictureBox()
        Me.Panel_ProgressBar_PLAYER1 = New System.Windows.Forms.Panel()
        Me.Panel_ProgressBarPLAYER1 = New System.Windows.Forms.Panel()
        Me.PictureBox_FullWave_PLAYER1 = New System.Windows.Forms.PictureBox()
        Me.Panel_VUMeter_PLAYER1 = New System.Windows.Forms.Panel()
        Me.PictureVuMeterLeft_PLAYER1 = New System.Windows.Forms.PictureBox()
        Me.PictureVuMeterRight_PLAYER1 = New System.Windows.Forms.PictureBox()
        Me.Label_VU_Temp_Player1 = New System.Windows.Forms.Label()
        Me.Panel_Pitch_PLAYER1 = New System.Windows.Forms.Panel()
        Me.TrackBar_Pitch_PLAYER1 = New DJMusicMixer.MyTrackBar()
        Me.Label_PitchName_PLAYER1 = New System.Windows.Forms.Label()
        Me.Button_TempoLock_PLAYER1 = New System.Windows.Forms.Button()
        Me.Label_PitchValue_PLAYER1 = New System.Windows.Forms.Label()
        Me.Button_Pitch_Reset_PLAYER1 = New System.Windows.Forms.Button()
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel()
        Me.Button_Play_PLAYER1 = New System.Windows.Forms.Button()
        Me.Button_Pause_PLAYER1 = New System.Windows.Forms.Button()
        Me.Button_Sync_PLAYER1 = New System.Windows.Forms.Button()
        Me.Button_Monitor_PLAYER1 = New System.Windows.Forms.Button()
        Me.TableLayoutPanel5 = New System.Windows.Forms.TableLayoutPanel()
        Me.Button_PlayerTab1_PLAYER1 = New System.Windows.Forms.Button()
        Me.Button_PlayerTab2_PLAYER1 = New System.Windows.Forms.Button()
        Me.Button_PlayerTab3_PLAYER1 = New System.Windows.Forms.Button()
        Me.Label_ScanningBPM_PLAYER2 = New System.Windows.Forms.Label()
        Me.Panel_PLAYER2 = New System.Windows.Forms.Panel()
        Me.PictureBox_CuePoint1_PLAYER2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox_CuePoint2_PLAYER2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox_CuePoint3_PLAYER2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox_CuePoint4_PLAYER2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox_CuePoint5_PLAYER2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox_CuePoint6_PLAYER2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox_CuePoint7_PLAYER2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox_CuePoint8_PLAYER2 = New System.Windows.Forms.PictureBox()
        Me.Panel_Cue_PLAYER2 = New System.Windows.Forms.Panel()
        Me.TableLayoutPanel8 = New System.Windows.Forms.TableLayoutPanel()
        Me.Button_Cue1_PLAYER2 = New System.Windows.Forms.Button()
        Me.Button_Cue2_PLAYER2 = New System.Windows.Forms.Button()
        Me.Button_Cue3_PLAYER2 = New System.Windows.Forms.Button()
        Me.Button_Cue4_PLAYER2 = New System.Windows.Forms.Button()
        Me.Button_Cue5_PLAYER2 = New System.Windows.Forms.Button()
        Me.Button_Cue6_PLAYER2 = New System.Windows.Forms.Button()
        Me.Button_Cue7_PLAYER2 = New System.Windows.Forms.Button()
        Me.Button_Cue8_PLAYER2 = New System.Windows.Forms.Button()
        Me.Panel_Effects_PLAYER2 = New System.Windows.Forms.Panel()
        Me.TableLayoutPanel6 = New System.Windows.Forms.TableLayoutPanel()
        Me.Button_Effect1_PLAYER2 = New System.Windows.Forms.Button()
        Me.Button_Effect2_PLAYER2 = New System.Windows.Forms.Button()
        Me.Button_Effect3_PLAYER2 = New System.Windows.Forms.Button()
        Me.Button_Effect4_PLAYER2 = New System.Windows.Forms.Button()
        Me.Button_Effect5_PLAYER2 = New System.Windows.Forms.Button()
        Me.Button_Effect6_PLAYER2 = New System.Windows.Forms.Button()
        Me.Button_Effect7_PLAYER2 = New System.Windows.Forms.Button()
        Me.Button_Effect8_PLAYER2 = New System.Windows.Forms.Button()
        Me.Button_Effect9_PLAYER2 = New System.Windows.Forms.Button()
        Me.Button_Effect10_PLAYER2 = New System.Windows.Forms.Button()
        Me.Button_Effect11_PLAYER2 = New System.Windows.Forms.Button()
        Me.Button_Effect12_PLAYER2 = New System.Windows.Forms.Button()
        Me.Panel_Loop_PLAYER2 = New System.Windows.Forms.Panel()
        Me.TableLayoutPanel_Loop_PLAYER2 = New System.Windows.Forms.TableLayoutPanel()
        Me.Button_LoopBounce1_PLAYER2 = New System.Windows.Forms.Button()
        Me.Button_LoopBounce2_PLAYER2 = New System.Windows.Forms.Button()
        Me.Button_LoopBounce4_PLAYER2 = New System.Windows.Forms.Button()
        Me.Button_LoopBounce12_PLAYER2 = New System.Windows.Forms.Button()
        Me.Button_LoopBounce14_PLAYER2 = New System.Windows.Forms.Button()
        Me.Button_LoopBounce18_PLAYER2 = New System.Windows.Forms.Button()
        Me.Button_LoopBounce116_PLAYER2 = New System.Windows.Forms.Button()
        Me.Button_LoopBounce132_PLAYER2 = New System.Windows.Forms.Button()
        Me.Panel_Loop_InOut_PLAYER2 = New System.Windows.Forms.Panel()
        Me.Button_LoopIn_PLAYER2 = New System.Windows.Forms.Button()
        Me.Button_LoopOut_PLAYER2 = New System.Windows.Forms.Button()
        Me.Button_LoopOnOff_PLAYER2 = New System.Windows.Forms.Button()
        Me.Button_LoopMinus_PLAYER2 = New System.Windows.Forms.Button()
        Me.Button_LoopPlus_PLAYER2 = New System.Windows.Forms.Button()
        Me.Panel_Info_PLAYER2 = New System.Windows.Forms.Panel()
        Me.PictureBox_Cover_PLAYER2 = New System.Windows.Forms.PictureBox()
        Me.Panel_Time_PLAYER2 = New System.Windows.Forms.Panel()
        Me.TableLayoutPanel_Time_PLAYER2 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label_Elapsed_PLAYER2 = New System.Windows.Forms.Label()
        Me.Label_Remain_PLAYER2 = New System.Windows.Forms.Label()
        Me.Label_ElapsedTime_PLAYER2 = New System.Windows.Forms.Label()
        Me.Label_RemainTime_PLAYER2 = New System.Windows.Forms.Label()
        Me.Label_FileTitle_PLAYER2 = New System.Windows.Forms.Label()
        Me.Label_Artist_PLAYER2 = New System.Windows.Forms.Label()
        Me.Label_BPM_Title_PLAYER2 = New System.Windows.Forms.Label()
        Me.Label_BPM_PLAYER2 = New System.Windows.Forms.Label()
        Me.Panel_WavePanel_PLAYER2 = New System.Windows.Forms.Panel()
        Me.PictureBox_ScrollingWave_PLAYER2 = New System.Windows.Forms.PictureBox()
        Me.Panel_ProgressBar_PLAYER2 = New System.Windows.Forms.Panel()
        Me.Panel_ProgressBarPLAYER2 = New System.Windows.Forms.Panel()
        Me.PictureBox_FullWave_PLAYER2 = New System.Windows.Forms.PictureBox()
        Me.Panel_VUMeter_PLAYER2 = New System.Windows.Forms.Panel()
        Me.PictureVuMeterLeft_PLAYER2 = New System.Windows.Forms.PictureBox()
        Me.PictureVuMeterRight_PLAYER2 = New System.Windows.Forms.PictureBox()
        Me.Label_VU_Temp_Player2 = New System.Windows.Forms.Label()
        Me.Panel_Pitch_PLAYER2 = New System.Windows.Forms.Panel()
        Me.TrackBar_Pitch_PLAYER2 = New DJMusicMixer.MyTrackBar()
        Me.Label_PitchName_PLAYER2 = New System.Windows.Forms.Label()
        Me.Button_TempoLock_PLAYER2 = New System.Windows.Forms.Button()
        Me.Label_PitchValue_PLAYER2 = New System.Windows.Forms.Label()
        Me.Button_Pitch_Reset_PLAYER2 = New System.Windows.Forms.Button()
        Me.TableLayoutPanel10 = New System.Windows.Forms.TableLayoutPanel()
        Me.Button_Play_PLAYER2 = New System.Windows.Forms.Button()
        Me.Button_Pause_PLAYER2 = New System.Windows.Forms.Button()
        Me.Button_Sync_PLAYER2 = New System.Windows.Forms.Button()
        Me.Button_Monitor_PLAYER2 = New System.Windows.Forms.Button()
        Me.TableLayoutPanel7 = New System.Windows.Forms.TableLayoutPanel()
        Me.Button_PlayerTab1_PLAYER2 = New System.Windows.Forms.Button()
        Me.Button_PlayerTab2_PLAYER2 = New System.Windows.Forms.Button()
        Me.Button_PlayerTab3_PLAYER2 = New System.Windows.Forms.Button()
        Me.Panel_Mixer = New System.Windows.Forms.Panel()
        Me.Panel_Recorder = New System.Windows.Forms.Panel()
        Me.Panel_Video = New System.Windows.Forms.Panel()
        Me.TableLayoutPanel_Center_Buttons = New System.Windows.Forms.TableLayoutPanel()
        Me.Button_Center_Player = New System.Windows.Forms.Button()
        Me.Button_Center_Recorder = New System.Windows.Forms.Button()
        Me.Button_Center_Video = New System.Windows.Forms.Button()
        Me.Panel_Beats = New System.Windows.Forms.Panel()
        Me.Panel_BeatShow = New System.Windows.Forms.Panel()
        Me.TableLayoutPanel_Beat_Show = New System.Windows.Forms.TableLayoutPanel()
        Me.Label_Beat1_PLAYER1 = New System.Windows.Forms.Label()
        Me.Label_Beat2_PLAYER1 = New System.Windows.Forms.Label()
        Me.Label_Beat3_PLAYER1 = New System.Windows.Forms.Label()
        Me.Label_Beat4_PLAYER1 = New System.Windows.Forms.Label()
        Me.ListBox_Beats_PLAYER1 = New System.Windows.Forms.ListBox()
        Me.Label_Beat1_PLAYER2 = New System.Windows.Forms.Label()
        Me.Label_Beat2_PLAYER2 = New System.Windows.Forms.Label()
        Me.Label_Beat3_PLAYER2 = New System.Windows.Forms.Label()
        Me.Label_Beat4_PLAYER2 = New System.Windows.Forms.Label()
        Me.ListBox_Beats_PLAYER2 = New System.Windows.Forms.ListBox()
        Me.TableLayoutPanel9 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label_High_PLAYER1 = New System.Windows.Forms.Label()
        Me.Knob_High_PLAYER1 = New DJMusicMixer.MyKnob()
        Me.Label_Mid_PLAYER1 = New System.Windows.Forms.Label()
        Me.Knob_Mid_PLAYER1 = New DJMusicMixer.MyKnob()
        Me.Label_Low_PLAYER1 = New System.Windows.Forms.Label()
        Me.Knob_Low_PLAYER1 = New DJMusicMixer.MyKnob()
        Me.Label_Filter_PLAYER1 = New System.Windows.Forms.Label()
        Me.Knob_Filter_PLAYER1 = New DJMusicMixer.MyKnob()
        Me.TrackBar_Volume_PLAYER1 = New DJMusicMixer.MyTrackBar()
        Me.Label_High_PLAYER2 = New System.Windows.Forms.Label()
        Me.Knob_High_PLAYER2 = New DJMusicMixer.MyKnob()
        Me.Label_Mid_PLAYER2 = New System.Windows.Forms.Label()
        Me.Knob_Mid_PLAYER2 = New DJMusicMixer.MyKnob()
        Me.Label_Low_PLAYER2 = New System.Windows.Forms.Label()
        Me.Knob_Low_PLAYER2 = New DJMusicMixer.MyKnob()
        Me.Label_Filter_PLAYER2 = New System.Windows.Forms.Label()
        Me.Knob_Filter_PLAYER2 = New DJMusicMixer.MyKnob()
        Me.TrackBar_Volume_PLAYER2 = New DJMusicMixer.MyTrackBar()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Button_CrossFade_To_PLAYER1 = New System.Windows.Forms.Button()
        Me.TrackBar_CrossFade = New DJMusicMixer.MyTrackBar()
        Me.Button_CrossFade_Reset = New System.Windows.Forms.Button()
        Me.Button_CrossFade_To_PLAYER2 = New System.Windows.Forms.Button()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.Button_Rec = New System.Windows.Forms.Button()
        Me.Button_Stop = New System.Windows.Forms.Button()
        Me.Button_Rec_Settings = New System.Windows.Forms.Button()
        Me.Label_RecDuration = New System.Windows.Forms.Label()
        Me.Label_RecSize = New System.Windows.Forms.Label()
        Me.Label_RecFile = New System.Windows.Forms.Label()
        Me.Label_Recorder_Waiting = New System.Windows.Forms.Label()
        Me.Label_ChannelVolume = New System.Windows.Forms.Label()
        Me.MyKnob_Volume_Recorder = New DJMusicMixer.MyKnob()
        Me.Panel_Recorder_VUMeter = New System.Windows.Forms.Panel()
        Me.labelVuMeterLeft = New System.Windows.Forms.Label()
        Me.labelVuMeterRight = New System.Windows.Forms.Label()
        Me.Panel_Output = New System.Windows.Forms.Panel()
        Me.ComboBox_InputDevices = New System.Windows.Forms.ComboBox()
        Me.ComboBox_InputChannels = New System.Windows.Forms.ComboBox()
        Me.ComboBox_InputFormats = New System.Windows.Forms.ComboBox()
        Me.ComboBox_OutputCBR = New System.Windows.Forms.ComboBox()
        Me.CheckBox_DiscardSilence = New System.Windows.Forms.CheckBox()
        Me.TableLayoutPanel11 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label_VideoPosition1_Back = New System.Windows.Forms.Label()
        Me.Label_VideoPosition1 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TrackBar_Alpha_PLAYER1 = New DJMusicMixer.MyTrackBar()
        Me.Label_VideoPosition2_Back = New System.Windows.Forms.Label()
        Me.Label_VideoPosition2 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TrackBar_Alpha_PLAYER2 = New DJMusicMixer.MyTrackBar()
        Me.TrackBar_VideoCrossFade = New DJMusicMixer.MyTrackBar()
        Me.Button_VideoScreen = New System.Windows.Forms.Button()
        Me.Button_VideoFadeLink = New System.Windows.Forms.Button()
        Me.Button_VideoOSD = New System.Windows.Forms.Button()
        Me.checkBoxKeepAspectRatio = New System.Windows.Forms.CheckBox()
        Me.Panel_Top = New System.Windows.Forms.Panel()
        Me.TableLayoutPanel_Top = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel_TopLeft = New System.Windows.Forms.Panel()
        Me.Button_Menu = New System.Windows.Forms.Button()
        Me.Button_Settings = New System.Windows.Forms.Button()
        Me.Button_Tools = New System.Windows.Forms.Button()
        Me.Label_Time = New System.Windows.Forms.Label()
        Me.Panel_TopRight = New System.Windows.Forms.Panel()
        Me.Button_Activate = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.TimerHighRes = New System.Windows.Forms.Timer(Me.components)
        Me.Timer_DrawCurrentPos_PLAYER1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer_CrossFade = New System.Windows.Forms.Timer(Me.components)
        Me.Timer_WavePulse_PLAYER1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer_WavePulse_PLAYER2 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer_BlinkPlayButton = New System.Windows.Forms.Timer(Me.components)
        Me.Timer_Time = New System.Windows.Forms.Timer(Me.components)
        Me.Timer_StopWatch = New System.Windows.Forms.Timer(Me.components)
        Me.Timer_CheckUpdate = New System.Windows.Forms.Timer(Me.components)
        Me.Timer_GetLastError = New System.Windows.Forms.Timer(Me.components)
        Me.Timer_Recorder_Blink = New System.Windows.Forms.Timer(Me.components)
        Me.Timer_RecorderReady = New System.Windows.Forms.Timer(Me.components)
        Me.Timer_Recorder_GetStatus = New System.Windows.Forms.Timer(Me.components)
        Me.Timer_Trial_Stop = New System.Windows.Forms.Timer(Me.components)
        Me.Timer_RecorderWaitForSound = New System.Windows.Forms.Timer(Me.components)
        Me.Timer_DrawCurrentPos_PLAYER2 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer_Init_Recorder = New System.Windows.Forms.Timer(Me.components)
        Me.Timer_ExtractAudio = New System.Windows.Forms.Timer(Me.components)
        Me.Timer_VideoCrossFade = New System.Windows.Forms.Timer(Me.components)
        Me.Timer_Brake = New System.Windows.Forms.Timer(Me.components)
        Me.Timer_AutoSeek = New System.Windows.Forms.Timer(Me.components)
        Me.ImageList_Small_Playlist = New System.Windows.Forms.ImageList(Me.components)
        Me.ToolTip_Main = New System.Windows.Forms.ToolTip(Me.components)
        Me.MainContextMenuStrip = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.HelpMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContactSupportMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.GetMoreEvlaRixSoftwareMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.FeedbackMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator()
        Me.CheckForUpdatesMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.DataSet1 = New DJMusicMixer.DataSet()
        Me.MainContextMenuStrip.SuspendLayout()
        Me.Panel_PlayList.SuspendLayout()
        Me.Panel_Playlist_Buttons.SuspendLayout()
        Me.Panel_Playlist_Status.SuspendLayout()
        Me.Panel_Sampler.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel_Sampler1.SuspendLayout()
        Me.ProgressBar_Sampler1.SuspendLayout()
        Me.ProgressBarSampler1.SuspendLayout()
        Me.Panel_Sampler2.SuspendLayout()
        Me.ProgressBar_Sampler2.SuspendLayout()
        Me.ProgressBarSampler2.SuspendLayout()
        Me.Panel_Sampler3.SuspendLayout()
        Me.ProgressBar_Sampler3.SuspendLayout()
        Me.ProgressBarSampler3.SuspendLayout()
        Me.Panel_Sampler4.SuspendLayout()
        Me.ProgressBar_Sampler4.SuspendLayout()
        Me.ProgressBarSampler4.SuspendLayout()
        Me.Panel_Sampler5.SuspendLayout()
        Me.ProgressBar_Sampler5.SuspendLayout()
        Me.ProgressBarSampler5.SuspendLayout()
        Me.Panel_Sampler6.SuspendLayout()
        Me.ProgressBar_Sampler6.SuspendLayout()
        Me.ProgressBarSampler6.SuspendLayout()
        Me.Panel_Sampler7.SuspendLayout()
        Me.ProgressBar_Sampler7.SuspendLayout()
        Me.ProgressBarSampler7.SuspendLayout()
        Me.Panel_Sampler8.SuspendLayout()
        Me.ProgressBar_Sampler8.SuspendLayout()
        Me.ProgressBarSampler8.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel_Sampler9.SuspendLayout()
        Me.ProgressBar_Sampler9.SuspendLayout()
        Me.ProgressBarSampler9.SuspendLayout()
        Me.Panel_Sampler10.SuspendLayout()
        Me.ProgressBar_Sampler10.SuspendLayout()
        Me.ProgressBarSampler10.SuspendLayout()
        Me.Panel_Sampler11.SuspendLayout()
        Me.ProgressBar_Sampler11.SuspendLayout()
        Me.ProgressBarSampler11.SuspendLayout()
        Me.Panel_Sampler12.SuspendLayout()
        Me.ProgressBar_Sampler12.SuspendLayout()
        Me.ProgressBarSampler12.SuspendLayout()
        Me.Panel_Sampler13.SuspendLayout()
        Me.ProgressBar_Sampler13.SuspendLayout()
        Me.ProgressBarSampler13.SuspendLayout()
        Me.Panel_Sampler14.SuspendLayout()
        Me.ProgressBar_Sampler14.SuspendLayout()
        Me.ProgressBarSampler14.SuspendLayout()
        Me.Panel_Sampler15.SuspendLayout()
        Me.ProgressBar_Sampler15.SuspendLayout()
        Me.ProgressBarSampler15.SuspendLayout()
        Me.Panel_Sampler16.SuspendLayout()
        Me.ProgressBar_Sampler16.SuspendLayout()
        Me.ProgressBarSampler16.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel_Sampler17.SuspendLayout()
        Me.ProgressBar_Sampler17.SuspendLayout()
        Me.ProgressBarSampler17.SuspendLayout()
        Me.Panel_Sampler18.SuspendLayout()
        Me.ProgressBar_Sampler18.SuspendLayout()
        Me.ProgressBarSampler18.SuspendLayout()
        Me.Panel_Sampler19.SuspendLayout()
        Me.ProgressBar_Sampler19.SuspendLayout()
        Me.ProgressBarSampler19.SuspendLayout()
        Me.Panel_Sampler20.SuspendLayout()
        Me.ProgressBar_Sampler20.SuspendLayout()
        Me.ProgressBarSampler20.SuspendLayout()
        Me.Panel_Sampler21.SuspendLayout()
        Me.ProgressBar_Sampler21.SuspendLayout()
        Me.ProgressBarSampler21.SuspendLayout()
        Me.Panel_Sampler22.SuspendLayout()
        Me.ProgressBar_Sampler22.SuspendLayout()
        Me.ProgressBarSampler22.SuspendLayout()
        Me.Panel_Sampler23.SuspendLayout()
        Me.ProgressBar_Sampler23.SuspendLayout()
        Me.ProgressBarSampler23.SuspendLayout()
        Me.Panel_Sampler24.SuspendLayout()
        Me.ProgressBar_Sampler24.SuspendLayout()
        Me.ProgressBarSampler24.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel_Sampler25.SuspendLayout()
        Me.ProgressBar_Sampler25.SuspendLayout()
        Me.ProgressBarSampler25.SuspendLayout()
        Me.Panel_Sampler26.SuspendLayout()
        Me.ProgressBar_Sampler26.SuspendLayout()
        Me.ProgressBarSampler26.SuspendLayout()
        Me.Panel_Sampler27.SuspendLayout()
        Me.ProgressBar_Sampler27.SuspendLayout()
        Me.ProgressBarSampler27.SuspendLayout()
        Me.Panel_Sampler28.SuspendLayout()
        Me.ProgressBar_Sampler28.SuspendLayout()
        Me.ProgressBarSampler28.SuspendLayout()
        Me.Panel_Sampler29.SuspendLayout()
        Me.ProgressBar_Sampler29.SuspendLayout()
        Me.ProgressBarSampler29.SuspendLayout()
        Me.Panel_Sampler30.SuspendLayout()
        Me.ProgressBar_Sampler30.SuspendLayout()
        Me.ProgressBarSampler30.SuspendLayout()
        Me.Panel_Sampler31.SuspendLayout()
        Me.ProgressBar_Sampler31.SuspendLayout()
        Me.ProgressBarSampler31.SuspendLayout()
        Me.Panel_Sampler32.SuspendLayout()
        Me.ProgressBar_Sampler32.SuspendLayout()
        Me.ProgressBarSampler32.SuspendLayout()
        Me.TableLayoutPanel_MainTabs.SuspendLayout()
        Me.TableLayout_TabButtons.SuspendLayout()
        Me.Panel_Sep1.SuspendLayout()
        Me.TableLayoutPanel_PLAYERS.SuspendLayout()
        Me.Panel_Center.SuspendLayout()
        Me.Panel_PLAYER1.SuspendLayout()
        Me.Panel_Cue_PLAYER1.SuspendLayout()
        Me.TableLayoutPanel_Cue_PLAYER1.SuspendLayout()
        Me.Panel_Effects_PLAYER1.SuspendLayout()
        Me.TableLayoutPanel_Effect_PLAYER1.SuspendLayout()
        Me.Panel_Loop_PLAYER1.SuspendLayout()
        Me.TableLayoutPanel_Loop_PLAYER1.SuspendLayout()
        Me.Panel_Loop_InOut_PLAYER1.SuspendLayout()
        Me.Panel_Info_PLAYER1.SuspendLayout()
        Me.Panel_Time_PLAYER1.SuspendLayout()
        Me.TableLayoutPanel_Time_PLAYER1.SuspendLayout()
        Me.Panel_WavePanel_PLAYER1.SuspendLayout()
        Me.Panel_ProgressBar_PLAYER1.SuspendLayout()
        Me.Panel_ProgressBarPLAYER1.SuspendLayout()
        Me.Panel_VUMeter_PLAYER1.SuspendLayout()
        Me.Panel_Pitch_PLAYER1.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
        Me.TableLayoutPanel5.SuspendLayout()
        Me.Panel_PLAYER2.SuspendLayout()
        Me.Panel_Cue_PLAYER2.SuspendLayout()
        Me.TableLayoutPanel8.SuspendLayout()
        Me.Panel_Effects_PLAYER2.SuspendLayout()
        Me.TableLayoutPanel6.SuspendLayout()
        Me.Panel_Loop_PLAYER2.SuspendLayout()
        Me.TableLayoutPanel_Loop_PLAYER2.SuspendLayout()
        Me.Panel_Loop_InOut_PLAYER2.SuspendLayout()
        Me.Panel_Info_PLAYER2.SuspendLayout()
        Me.Panel_Time_PLAYER2.SuspendLayout()
        Me.TableLayoutPanel_Time_PLAYER2.SuspendLayout()
        Me.Panel_WavePanel_PLAYER2.SuspendLayout()
        Me.Panel_ProgressBar_PLAYER2.SuspendLayout()
        Me.Panel_ProgressBarPLAYER2.SuspendLayout()
        Me.Panel_VUMeter_PLAYER2.SuspendLayout()
        Me.Panel_Pitch_PLAYER2.SuspendLayout()
        Me.TableLayoutPanel10.SuspendLayout()
        Me.TableLayoutPanel7.SuspendLayout()
        Me.Panel_Mixer.SuspendLayout()
        Me.Panel_Recorder.SuspendLayout()
        Me.Panel_Video.SuspendLayout()
        Me.TableLayoutPanel_Center_Buttons.SuspendLayout()
        Me.Panel_Beats.SuspendLayout()
        Me.Panel_BeatShow.SuspendLayout()
        Me.TableLayoutPanel_Beat_Show.SuspendLayout()
        Me.TableLayoutPanel9.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.Panel_Recorder_VUMeter.SuspendLayout()
        Me.Panel_Output.SuspendLayout()
        Me.TableLayoutPanel11.SuspendLayout()
        Me.Panel_Top.SuspendLayout()
        Me.TableLayoutPanel_Top.SuspendLayout()
        Me.Panel_TopLeft.SuspendLayout()
        Me.Panel_TopRight.SuspendLayout()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        'Panel_PlayList
        Me.Panel_PlayList.Controls.Add(Me.PictureBox_Training1)
        Me.Panel_PlayList.Controls.Add(Me.PlaylistView)
        Me.Panel_PlayList.Controls.Add(Me.Panel_Playlist_Status)
        Me.Panel_PlayList.Controls.Add(Me.Panel_Playlist_Buttons)
        Me.Panel_PlayList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel_PlayList.Name = "Panel_PlayList"
        Me.Panel_PlayList.Size = New System.Drawing.Size(1280, 330)
        'PictureBox_Training1
        Me.PictureBox_Training1.Location = New System.Drawing.Point(8, 40)
        Me.PictureBox_Training1.Name = "PictureBox_Training1"
        Me.PictureBox_Training1.Size = New System.Drawing.Size(160, 60)
        Me.PictureBox_Training1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox_Training1.Visible = False
        'PlaylistView
        Me.PlaylistView.AllowDrop = True
        Me.PlaylistView.BackColor = System.Drawing.Color.FromArgb(CType(CType(38, Byte), Integer), CType(CType(38, Byte), Integer), CType(CType(38, Byte), Integer))
        Me.PlaylistView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PlaylistView.ForeColor = System.Drawing.Color.White
        Me.PlaylistView.FullRowSelect = True
        Me.PlaylistView.HideSelection = False
        Me.PlaylistView.Name = "PlaylistView"
        Me.PlaylistView.SmallImageList = Me.ImageList_Small_Playlist
        Me.PlaylistView.UseCompatibleStateImageBehavior = False
        Me.PlaylistView.View = System.Windows.Forms.View.Details
        'Panel_Playlist_Buttons
        Me.Panel_Playlist_Buttons.Controls.Add(Me.Button_Playlist_Play)
        Me.Panel_Playlist_Buttons.Controls.Add(Me.PictureBox_Playlist_Headphone)
        Me.Panel_Playlist_Buttons.Controls.Add(Me.PictureBox_FullWave_PLAYER_MONITOR)
        Me.Panel_Playlist_Buttons.Controls.Add(Me.Button_LoadOnDeckB)
        Me.Panel_Playlist_Buttons.Controls.Add(Me.Button_LoadOnDeckA)
        Me.Panel_Playlist_Buttons.Controls.Add(Me.Button_AutoMix_Loop)
        Me.Panel_Playlist_Buttons.Controls.Add(Me.Button_AutoMixPlaylist)
        Me.Panel_Playlist_Buttons.Controls.Add(Me.Button_Tag_Playlist)
        Me.Panel_Playlist_Buttons.Controls.Add(Me.Button_ViewColumn_Playlist)
        Me.Panel_Playlist_Buttons.Controls.Add(Me.Button_ViewList_Playlist)
        Me.Panel_Playlist_Buttons.Controls.Add(Me.Button_SavePlaylist_Playlist)
        Me.Panel_Playlist_Buttons.Controls.Add(Me.Button_OpenPlaylist_Playlist)
        Me.Panel_Playlist_Buttons.Controls.Add(Me.Button_RemoveAll_Playlist)
        Me.Panel_Playlist_Buttons.Controls.Add(Me.Button_Remove_Playlist)
        Me.Panel_Playlist_Buttons.Controls.Add(Me.Button_Add_Playlist)
        Me.Panel_Playlist_Buttons.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel_Playlist_Buttons.Name = "Panel_Playlist_Buttons"
        Me.Panel_Playlist_Buttons.Size = New System.Drawing.Size(1280, 32)
        'Button_Add_Playlist
        Me.Button_Add_Playlist.Dock = System.Windows.Forms.DockStyle.Left
        Me.Button_Add_Playlist.Name = "BUTTON_NEXT_PLAYLIST"
        Me.Button_Add_Playlist.Size = New System.Drawing.Size(72, 32)
        'Button_Remove_Playlist
        Me.Button_Remove_Playlist.Dock = System.Windows.Forms.DockStyle.Left
        Me.Button_Remove_Playlist.Name = "UP1"
        Me.Button_Remove_Playlist.Size = New System.Drawing.Size(72, 32)
        'Button_RemoveAll_Playlist
        Me.Button_RemoveAll_Playlist.Dock = System.Windows.Forms.DockStyle.Left
        Me.Button_RemoveAll_Playlist.Name = "DOWN1"
        Me.Button_RemoveAll_Playlist.Size = New System.Drawing.Size(80, 32)
        'Button_OpenPlaylist_Playlist
        Me.Button_OpenPlaylist_Playlist.Dock = System.Windows.Forms.DockStyle.Left
        Me.Button_OpenPlaylist_Playlist.Name = "BUTTON_LOAD_PLAYER1"
        Me.Button_OpenPlaylist_Playlist.Size = New System.Drawing.Size(80, 32)
        'Button_SavePlaylist_Playlist
        Me.Button_SavePlaylist_Playlist.Dock = System.Windows.Forms.DockStyle.Left
        Me.Button_SavePlaylist_Playlist.Name = "BUTTON_LOAD_PLAYER2"
        Me.Button_SavePlaylist_Playlist.Size = New System.Drawing.Size(72, 32)
        'Button_ViewList_Playlist
        Me.Button_ViewList_Playlist.Dock = System.Windows.Forms.DockStyle.Left
        Me.Button_ViewList_Playlist.Name = "Button_ViewList_Playlist"
        Me.Button_ViewList_Playlist.Tag = "VIEW_LIST"
        Me.Button_ViewList_Playlist.Size = New System.Drawing.Size(72, 32)
        Me.Button_ViewList_Playlist.Text = "VIEW_LIST"
        'Button_ViewColumn_Playlist
        Me.Button_ViewColumn_Playlist.Dock = System.Windows.Forms.DockStyle.Left
        Me.Button_ViewColumn_Playlist.Name = "Button_ViewColumn_Playlist"
        Me.Button_ViewColumn_Playlist.Tag = "VIEW_COLUMN"
        Me.Button_ViewColumn_Playlist.Size = New System.Drawing.Size(80, 32)
        Me.Button_ViewColumn_Playlist.Text = "VIEW_COLUMN"
        'Button_Tag_Playlist
        Me.Button_Tag_Playlist.Dock = System.Windows.Forms.DockStyle.Left
        Me.Button_Tag_Playlist.Name = "BUTTON_TAG"
        Me.Button_Tag_Playlist.Size = New System.Drawing.Size(64, 32)
        'Button_AutoMixPlaylist
        Me.Button_AutoMixPlaylist.Dock = System.Windows.Forms.DockStyle.Left
        Me.Button_AutoMixPlaylist.Name = "Button_AutoMixPlaylist"
        Me.Button_AutoMixPlaylist.Size = New System.Drawing.Size(96, 32)
        Me.Button_AutoMixPlaylist.Tag = "AutoMixPlaylist is set to OFF"
        'Button_AutoMix_Loop
        Me.Button_AutoMix_Loop.Dock = System.Windows.Forms.DockStyle.Left
        Me.Button_AutoMix_Loop.Name = "Button_AutoMix_Loop"
        Me.Button_AutoMix_Loop.Size = New System.Drawing.Size(36, 32)
        'Button_LoadOnDeckA
        Me.Button_LoadOnDeckA.Dock = System.Windows.Forms.DockStyle.Left
        Me.Button_LoadOnDeckA.Name = "BUTTON_FORWARD_PLAYER1"
        Me.Button_LoadOnDeckA.Size = New System.Drawing.Size(80, 32)
        'Button_LoadOnDeckB
        Me.Button_LoadOnDeckB.Dock = System.Windows.Forms.DockStyle.Left
        Me.Button_LoadOnDeckB.Name = "BUTTON_FORWARD_PLAYER2"
        Me.Button_LoadOnDeckB.Size = New System.Drawing.Size(80, 32)
        'PictureBox_FullWave_PLAYER_MONITOR
        Me.PictureBox_FullWave_PLAYER_MONITOR.BackColor = System.Drawing.Color.Black
        Me.PictureBox_FullWave_PLAYER_MONITOR.Dock = System.Windows.Forms.DockStyle.Right
        Me.PictureBox_FullWave_PLAYER_MONITOR.Name = "PictureBox_FullWave_PLAYER_MONITOR"
        Me.PictureBox_FullWave_PLAYER_MONITOR.Size = New System.Drawing.Size(200, 32)
        Me.PictureBox_FullWave_PLAYER_MONITOR.Tag = "5"
        'PictureBox_Playlist_Headphone
        Me.PictureBox_Playlist_Headphone.Dock = System.Windows.Forms.DockStyle.Right
        Me.PictureBox_Playlist_Headphone.Name = "PictureBox_Playlist_Headphone"
        Me.PictureBox_Playlist_Headphone.Size = New System.Drawing.Size(28, 32)
        Me.PictureBox_Playlist_Headphone.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        'Button_Playlist_Play
        Me.Button_Playlist_Play.Dock = System.Windows.Forms.DockStyle.Right
        Me.Button_Playlist_Play.Name = "Button_Playlist_Play"
        Me.Button_Playlist_Play.Size = New System.Drawing.Size(36, 32)
        'Panel_Playlist_Status
        Me.Panel_Playlist_Status.Controls.Add(Me.Label_Playlist_SelectedItemsTime)
        Me.Panel_Playlist_Status.Controls.Add(Me.Label_Playlist_TimeInfo)
        Me.Panel_Playlist_Status.Controls.Add(Me.Label_Playlist_TotalItems)
        Me.Panel_Playlist_Status.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel_Playlist_Status.Name = "Panel_Playlist_Status"
        Me.Panel_Playlist_Status.Size = New System.Drawing.Size(1280, 20)
        'Label_Playlist_TotalItems
        Me.Label_Playlist_TotalItems.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label_Playlist_TotalItems.Name = "Label_Playlist_TotalItems"
        Me.Label_Playlist_TotalItems.Size = New System.Drawing.Size(220, 20)
        Me.Label_Playlist_TotalItems.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'Label_Playlist_TimeInfo
        Me.Label_Playlist_TimeInfo.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label_Playlist_TimeInfo.Name = "Label_Playlist_TimeInfo"
        Me.Label_Playlist_TimeInfo.Size = New System.Drawing.Size(260, 20)
        Me.Label_Playlist_TimeInfo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'Label_Playlist_SelectedItemsTime
        Me.Label_Playlist_SelectedItemsTime.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label_Playlist_SelectedItemsTime.Name = "Label_Playlist_SelectedItemsTime"
        Me.Label_Playlist_SelectedItemsTime.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'Panel_Sampler
        Me.Panel_Sampler.Controls.Add(Me.TableLayoutPanel3)
        Me.Panel_Sampler.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel_Sampler.Name = "Panel_Sampler"
        Me.Panel_Sampler.Size = New System.Drawing.Size(1280, 330)
        Me.Panel_Sampler.Visible = False
        'TableLayoutPanel3
        Me.TableLayoutPanel3.ColumnCount = 9
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.TableLayoutPanel3.Controls.Add(Me.Panel1, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.Panel_Sampler1, 1, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.Panel_Sampler2, 2, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.Panel_Sampler3, 3, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.Panel_Sampler4, 4, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.Panel_Sampler5, 5, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.Panel_Sampler6, 6, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.Panel_Sampler7, 7, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.Panel_Sampler8, 8, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.Panel2, 0, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.Panel_Sampler9, 1, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.Panel_Sampler10, 2, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.Panel_Sampler11, 3, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.Panel_Sampler12, 4, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.Panel_Sampler13, 5, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.Panel_Sampler14, 6, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.Panel_Sampler15, 7, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.Panel_Sampler16, 8, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.Panel3, 0, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.Panel_Sampler17, 1, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.Panel_Sampler18, 2, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.Panel_Sampler19, 3, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.Panel_Sampler20, 4, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.Panel_Sampler21, 5, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.Panel_Sampler22, 6, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.Panel_Sampler23, 7, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.Panel_Sampler24, 8, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.Panel4, 0, 3)
        Me.TableLayoutPanel3.Controls.Add(Me.Panel_Sampler25, 1, 3)
        Me.TableLayoutPanel3.Controls.Add(Me.Panel_Sampler26, 2, 3)
        Me.TableLayoutPanel3.Controls.Add(Me.Panel_Sampler27, 3, 3)
        Me.TableLayoutPanel3.Controls.Add(Me.Panel_Sampler28, 4, 3)
        Me.TableLayoutPanel3.Controls.Add(Me.Panel_Sampler29, 5, 3)
        Me.TableLayoutPanel3.Controls.Add(Me.Panel_Sampler30, 6, 3)
        Me.TableLayoutPanel3.Controls.Add(Me.Panel_Sampler31, 7, 3)
        Me.TableLayoutPanel3.Controls.Add(Me.Panel_Sampler32, 8, 3)
        Me.TableLayoutPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 4
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25!))
        'Panel1
        Me.Panel1.Controls.Add(Me.Button_Sampler_TriggerMode1)
        Me.Panel1.Controls.Add(Me.Button_Sampler_FX1)
        Me.Panel1.Controls.Add(Me.Label_Sampler_NAME1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Name = "Panel1"
        'Label_Sampler_NAME1
        Me.Label_Sampler_NAME1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label_Sampler_NAME1.Name = "Label_Sampler_NAME1"
        Me.Label_Sampler_NAME1.Size = New System.Drawing.Size(120, 18)
        Me.Label_Sampler_NAME1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Button_Sampler_FX1
        Me.Button_Sampler_FX1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Button_Sampler_FX1.Name = "Button_Sampler_FX1"
        Me.Button_Sampler_FX1.Size = New System.Drawing.Size(56, 40)
        'Button_Sampler_TriggerMode1
        Me.Button_Sampler_TriggerMode1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Button_Sampler_TriggerMode1.Name = "Button_Sampler_TriggerMode1"
        Me.Button_Sampler_TriggerMode1.Size = New System.Drawing.Size(56, 40)
        Me.Button_Sampler_TriggerMode1.Tag = "Samplers_1To8"
        'Panel_Sampler1
        Me.Panel_Sampler1.Controls.Add(Me.Button_Sampler1)
        Me.Panel_Sampler1.Controls.Add(Me.ProgressBar_Sampler1)
        Me.Panel_Sampler1.Controls.Add(New System.Windows.Forms.Label() With {.Name = "Sampler_Label_Sampler_NAME1", .Dock = System.Windows.Forms.DockStyle.Bottom, .Height = 18, .TextAlign = System.Drawing.ContentAlignment.MiddleCenter})
        Me.Panel_Sampler1.Controls.Add(New System.Windows.Forms.Panel() With {.Name = "Sampler_Effect_Panel_1", .BackColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer)), .Dock = System.Windows.Forms.DockStyle.Top, .Height = 6})
        Me.Panel_Sampler1.AllowDrop = True
        Me.Panel_Sampler1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel_Sampler1.Name = "Panel_Sampler1"
        'Button_Sampler1
        Me.Button_Sampler1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button_Sampler1.Name = "Button_Sampler1"
        'ProgressBar_Sampler1
        Me.ProgressBar_Sampler1.Controls.Add(Me.ProgressBarSampler1)
        Me.ProgressBar_Sampler1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ProgressBar_Sampler1.Name = "ProgressBar_Sampler1"
        Me.ProgressBar_Sampler1.Size = New System.Drawing.Size(100, 4)
        Me.ProgressBar_Sampler1.Visible = False
        'ProgressBarSampler1
        Me.ProgressBarSampler1.BackColor = System.Drawing.Color.White
        Me.ProgressBarSampler1.Dock = System.Windows.Forms.DockStyle.Left
        Me.ProgressBarSampler1.Name = "ProgressBarSampler1"
        Me.ProgressBarSampler1.Size = New System.Drawing.Size(0, 4)
        'Panel_Sampler2
        Me.Panel_Sampler2.Controls.Add(Me.Button_Sampler2)
        Me.Panel_Sampler2.Controls.Add(Me.ProgressBar_Sampler2)
        Me.Panel_Sampler2.Controls.Add(New System.Windows.Forms.Label() With {.Name = "Sampler_Label_Sampler_NAME2", .Dock = System.Windows.Forms.DockStyle.Bottom, .Height = 18, .TextAlign = System.Drawing.ContentAlignment.MiddleCenter})
        Me.Panel_Sampler2.Controls.Add(New System.Windows.Forms.Panel() With {.Name = "Sampler_Effect_Panel_2", .BackColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer)), .Dock = System.Windows.Forms.DockStyle.Top, .Height = 6})
        Me.Panel_Sampler2.AllowDrop = True
        Me.Panel_Sampler2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel_Sampler2.Name = "Panel_Sampler2"
        'Button_Sampler2
        Me.Button_Sampler2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button_Sampler2.Name = "Button_Sampler2"
        'ProgressBar_Sampler2
        Me.ProgressBar_Sampler2.Controls.Add(Me.ProgressBarSampler2)
        Me.ProgressBar_Sampler2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ProgressBar_Sampler2.Name = "ProgressBar_Sampler2"
        Me.ProgressBar_Sampler2.Size = New System.Drawing.Size(100, 4)
        Me.ProgressBar_Sampler2.Visible = False
        'ProgressBarSampler2
        Me.ProgressBarSampler2.BackColor = System.Drawing.Color.White
        Me.ProgressBarSampler2.Dock = System.Windows.Forms.DockStyle.Left
        Me.ProgressBarSampler2.Name = "ProgressBarSampler2"
        Me.ProgressBarSampler2.Size = New System.Drawing.Size(0, 4)
        'Panel_Sampler3
        Me.Panel_Sampler3.Controls.Add(Me.Button_Sampler3)
        Me.Panel_Sampler3.Controls.Add(Me.ProgressBar_Sampler3)
        Me.Panel_Sampler3.Controls.Add(New System.Windows.Forms.Label() With {.Name = "Sampler_Label_Sampler_NAME3", .Dock = System.Windows.Forms.DockStyle.Bottom, .Height = 18, .TextAlign = System.Drawing.ContentAlignment.MiddleCenter})
        Me.Panel_Sampler3.Controls.Add(New System.Windows.Forms.Panel() With {.Name = "Sampler_Effect_Panel_3", .BackColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer)), .Dock = System.Windows.Forms.DockStyle.Top, .Height = 6})
        Me.Panel_Sampler3.AllowDrop = True
        Me.Panel_Sampler3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel_Sampler3.Name = "Panel_Sampler3"
        'Button_Sampler3
        Me.Button_Sampler3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button_Sampler3.Name = "Button_Sampler3"
        'ProgressBar_Sampler3
        Me.ProgressBar_Sampler3.Controls.Add(Me.ProgressBarSampler3)
        Me.ProgressBar_Sampler3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ProgressBar_Sampler3.Name = "ProgressBar_Sampler3"
        Me.ProgressBar_Sampler3.Size = New System.Drawing.Size(100, 4)
        Me.ProgressBar_Sampler3.Visible = False
        'ProgressBarSampler3
        Me.ProgressBarSampler3.BackColor = System.Drawing.Color.White
        Me.ProgressBarSampler3.Dock = System.Windows.Forms.DockStyle.Left
        Me.ProgressBarSampler3.Name = "ProgressBarSampler3"
        Me.ProgressBarSampler3.Size = New System.Drawing.Size(0, 4)
        'Panel_Sampler4
        Me.Panel_Sampler4.Controls.Add(Me.Button_Sampler4)
        Me.Panel_Sampler4.Controls.Add(Me.ProgressBar_Sampler4)
        Me.Panel_Sampler4.Controls.Add(New System.Windows.Forms.Label() With {.Name = "Sampler_Label_Sampler_NAME4", .Dock = System.Windows.Forms.DockStyle.Bottom, .Height = 18, .TextAlign = System.Drawing.ContentAlignment.MiddleCenter})
        Me.Panel_Sampler4.Controls.Add(New System.Windows.Forms.Panel() With {.Name = "Sampler_Effect_Panel_4", .BackColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer)), .Dock = System.Windows.Forms.DockStyle.Top, .Height = 6})
        Me.Panel_Sampler4.AllowDrop = True
        Me.Panel_Sampler4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel_Sampler4.Name = "Panel_Sampler4"
        'Button_Sampler4
        Me.Button_Sampler4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button_Sampler4.Name = "Button_Sampler4"
        'ProgressBar_Sampler4
        Me.ProgressBar_Sampler4.Controls.Add(Me.ProgressBarSampler4)
        Me.ProgressBar_Sampler4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ProgressBar_Sampler4.Name = "ProgressBar_Sampler4"
        Me.ProgressBar_Sampler4.Size = New System.Drawing.Size(100, 4)
        Me.ProgressBar_Sampler4.Visible = False
        'ProgressBarSampler4
        Me.ProgressBarSampler4.BackColor = System.Drawing.Color.White
        Me.ProgressBarSampler4.Dock = System.Windows.Forms.DockStyle.Left
        Me.ProgressBarSampler4.Name = "ProgressBarSampler4"
        Me.ProgressBarSampler4.Size = New System.Drawing.Size(0, 4)
        'Panel_Sampler5
        Me.Panel_Sampler5.Controls.Add(Me.Button_Sampler5)
        Me.Panel_Sampler5.Controls.Add(Me.ProgressBar_Sampler5)
        Me.Panel_Sampler5.Controls.Add(New System.Windows.Forms.Label() With {.Name = "Sampler_Label_Sampler_NAME5", .Dock = System.Windows.Forms.DockStyle.Bottom, .Height = 18, .TextAlign = System.Drawing.ContentAlignment.MiddleCenter})
        Me.Panel_Sampler5.Controls.Add(New System.Windows.Forms.Panel() With {.Name = "Sampler_Effect_Panel_5", .BackColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer)), .Dock = System.Windows.Forms.DockStyle.Top, .Height = 6})
        Me.Panel_Sampler5.AllowDrop = True
        Me.Panel_Sampler5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel_Sampler5.Name = "Panel_Sampler5"
        'Button_Sampler5
        Me.Button_Sampler5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button_Sampler5.Name = "Button_Sampler5"
        'ProgressBar_Sampler5
        Me.ProgressBar_Sampler5.Controls.Add(Me.ProgressBarSampler5)
        Me.ProgressBar_Sampler5.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ProgressBar_Sampler5.Name = "ProgressBar_Sampler5"
        Me.ProgressBar_Sampler5.Size = New System.Drawing.Size(100, 4)
        Me.ProgressBar_Sampler5.Visible = False
        'ProgressBarSampler5
        Me.ProgressBarSampler5.BackColor = System.Drawing.Color.White
        Me.ProgressBarSampler5.Dock = System.Windows.Forms.DockStyle.Left
        Me.ProgressBarSampler5.Name = "ProgressBarSampler5"
        Me.ProgressBarSampler5.Size = New System.Drawing.Size(0, 4)
        'Panel_Sampler6
        Me.Panel_Sampler6.Controls.Add(Me.Button_Sampler6)
        Me.Panel_Sampler6.Controls.Add(Me.ProgressBar_Sampler6)
        Me.Panel_Sampler6.Controls.Add(New System.Windows.Forms.Label() With {.Name = "Sampler_Label_Sampler_NAME6", .Dock = System.Windows.Forms.DockStyle.Bottom, .Height = 18, .TextAlign = System.Drawing.ContentAlignment.MiddleCenter})
        Me.Panel_Sampler6.Controls.Add(New System.Windows.Forms.Panel() With {.Name = "Sampler_Effect_Panel_6", .BackColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer)), .Dock = System.Windows.Forms.DockStyle.Top, .Height = 6})
        Me.Panel_Sampler6.AllowDrop = True
        Me.Panel_Sampler6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel_Sampler6.Name = "Panel_Sampler6"
        'Button_Sampler6
        Me.Button_Sampler6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button_Sampler6.Name = "Button_Sampler6"
        'ProgressBar_Sampler6
        Me.ProgressBar_Sampler6.Controls.Add(Me.ProgressBarSampler6)
        Me.ProgressBar_Sampler6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ProgressBar_Sampler6.Name = "ProgressBar_Sampler6"
        Me.ProgressBar_Sampler6.Size = New System.Drawing.Size(100, 4)
        Me.ProgressBar_Sampler6.Visible = False
        'ProgressBarSampler6
        Me.ProgressBarSampler6.BackColor = System.Drawing.Color.White
        Me.ProgressBarSampler6.Dock = System.Windows.Forms.DockStyle.Left
        Me.ProgressBarSampler6.Name = "ProgressBarSampler6"
        Me.ProgressBarSampler6.Size = New System.Drawing.Size(0, 4)
        'Panel_Sampler7
        Me.Panel_Sampler7.Controls.Add(Me.Button_Sampler7)
        Me.Panel_Sampler7.Controls.Add(Me.ProgressBar_Sampler7)
        Me.Panel_Sampler7.Controls.Add(New System.Windows.Forms.Label() With {.Name = "Sampler_Label_Sampler_NAME7", .Dock = System.Windows.Forms.DockStyle.Bottom, .Height = 18, .TextAlign = System.Drawing.ContentAlignment.MiddleCenter})
        Me.Panel_Sampler7.Controls.Add(New System.Windows.Forms.Panel() With {.Name = "Sampler_Effect_Panel_7", .BackColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer)), .Dock = System.Windows.Forms.DockStyle.Top, .Height = 6})
        Me.Panel_Sampler7.AllowDrop = True
        Me.Panel_Sampler7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel_Sampler7.Name = "Panel_Sampler7"
        'Button_Sampler7
        Me.Button_Sampler7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button_Sampler7.Name = "Button_Sampler7"
        'ProgressBar_Sampler7
        Me.ProgressBar_Sampler7.Controls.Add(Me.ProgressBarSampler7)
        Me.ProgressBar_Sampler7.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ProgressBar_Sampler7.Name = "ProgressBar_Sampler7"
        Me.ProgressBar_Sampler7.Size = New System.Drawing.Size(100, 4)
        Me.ProgressBar_Sampler7.Visible = False
        'ProgressBarSampler7
        Me.ProgressBarSampler7.BackColor = System.Drawing.Color.White
        Me.ProgressBarSampler7.Dock = System.Windows.Forms.DockStyle.Left
        Me.ProgressBarSampler7.Name = "ProgressBarSampler7"
        Me.ProgressBarSampler7.Size = New System.Drawing.Size(0, 4)
        'Panel_Sampler8
        Me.Panel_Sampler8.Controls.Add(Me.Button_Sampler8)
        Me.Panel_Sampler8.Controls.Add(Me.ProgressBar_Sampler8)
        Me.Panel_Sampler8.Controls.Add(New System.Windows.Forms.Label() With {.Name = "Sampler_Label_Sampler_NAME8", .Dock = System.Windows.Forms.DockStyle.Bottom, .Height = 18, .TextAlign = System.Drawing.ContentAlignment.MiddleCenter})
        Me.Panel_Sampler8.Controls.Add(New System.Windows.Forms.Panel() With {.Name = "Sampler_Effect_Panel_8", .BackColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer)), .Dock = System.Windows.Forms.DockStyle.Top, .Height = 6})
        Me.Panel_Sampler8.AllowDrop = True
        Me.Panel_Sampler8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel_Sampler8.Name = "Panel_Sampler8"
        'Button_Sampler8
        Me.Button_Sampler8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button_Sampler8.Name = "Button_Sampler8"
        'ProgressBar_Sampler8
        Me.ProgressBar_Sampler8.Controls.Add(Me.ProgressBarSampler8)
        Me.ProgressBar_Sampler8.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ProgressBar_Sampler8.Name = "ProgressBar_Sampler8"
        Me.ProgressBar_Sampler8.Size = New System.Drawing.Size(100, 4)
        Me.ProgressBar_Sampler8.Visible = False
        'ProgressBarSampler8
        Me.ProgressBarSampler8.BackColor = System.Drawing.Color.White
        Me.ProgressBarSampler8.Dock = System.Windows.Forms.DockStyle.Left
        Me.ProgressBarSampler8.Name = "ProgressBarSampler8"
        Me.ProgressBarSampler8.Size = New System.Drawing.Size(0, 4)
        'Panel2
        Me.Panel2.Controls.Add(Me.Button_Sampler_TriggerMode2)
        Me.Panel2.Controls.Add(Me.Button_Sampler_FX2)
        Me.Panel2.Controls.Add(Me.Label_Sampler_NAME2)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Name = "Panel2"
        'Label_Sampler_NAME2
        Me.Label_Sampler_NAME2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label_Sampler_NAME2.Name = "Label_Sampler_NAME2"
        Me.Label_Sampler_NAME2.Size = New System.Drawing.Size(120, 18)
        Me.Label_Sampler_NAME2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Button_Sampler_FX2
        Me.Button_Sampler_FX2.Dock = System.Windows.Forms.DockStyle.Left
        Me.Button_Sampler_FX2.Name = "Button_Sampler_FX2"
        Me.Button_Sampler_FX2.Size = New System.Drawing.Size(56, 40)
        'Button_Sampler_TriggerMode2
        Me.Button_Sampler_TriggerMode2.Dock = System.Windows.Forms.DockStyle.Left
        Me.Button_Sampler_TriggerMode2.Name = "Button_Sampler_TriggerMode2"
        Me.Button_Sampler_TriggerMode2.Size = New System.Drawing.Size(56, 40)
        Me.Button_Sampler_TriggerMode2.Tag = "Samplers_9To16"
        'Panel_Sampler9
        Me.Panel_Sampler9.Controls.Add(Me.Button_Sampler9)
        Me.Panel_Sampler9.Controls.Add(Me.ProgressBar_Sampler9)
        Me.Panel_Sampler9.Controls.Add(New System.Windows.Forms.Label() With {.Name = "Sampler_Label_Sampler_NAME9", .Dock = System.Windows.Forms.DockStyle.Bottom, .Height = 18, .TextAlign = System.Drawing.ContentAlignment.MiddleCenter})
        Me.Panel_Sampler9.Controls.Add(New System.Windows.Forms.Panel() With {.Name = "Sampler_Effect_Panel_9", .BackColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer)), .Dock = System.Windows.Forms.DockStyle.Top, .Height = 6})
        Me.Panel_Sampler9.AllowDrop = True
        Me.Panel_Sampler9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel_Sampler9.Name = "Panel_Sampler9"
        'Button_Sampler9
        Me.Button_Sampler9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button_Sampler9.Name = "Button_Sampler9"
        'ProgressBar_Sampler9
        Me.ProgressBar_Sampler9.Controls.Add(Me.ProgressBarSampler9)
        Me.ProgressBar_Sampler9.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ProgressBar_Sampler9.Name = "ProgressBar_Sampler9"
        Me.ProgressBar_Sampler9.Size = New System.Drawing.Size(100, 4)
        Me.ProgressBar_Sampler9.Visible = False
        'ProgressBarSampler9
        Me.ProgressBarSampler9.BackColor = System.Drawing.Color.White
        Me.ProgressBarSampler9.Dock = System.Windows.Forms.DockStyle.Left
        Me.ProgressBarSampler9.Name = "ProgressBarSampler9"
        Me.ProgressBarSampler9.Size = New System.Drawing.Size(0, 4)
        'Panel_Sampler10
        Me.Panel_Sampler10.Controls.Add(Me.Button_Sampler10)
        Me.Panel_Sampler10.Controls.Add(Me.ProgressBar_Sampler10)
        Me.Panel_Sampler10.Controls.Add(New System.Windows.Forms.Label() With {.Name = "Sampler_Label_Sampler_NAME10", .Dock = System.Windows.Forms.DockStyle.Bottom, .Height = 18, .TextAlign = System.Drawing.ContentAlignment.MiddleCenter})
        Me.Panel_Sampler10.Controls.Add(New System.Windows.Forms.Panel() With {.Name = "Sampler_Effect_Panel_10", .BackColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer)), .Dock = System.Windows.Forms.DockStyle.Top, .Height = 6})
        Me.Panel_Sampler10.AllowDrop = True
        Me.Panel_Sampler10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel_Sampler10.Name = "Panel_Sampler10"
        'Button_Sampler10
        Me.Button_Sampler10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button_Sampler10.Name = "Button_Sampler10"
        'ProgressBar_Sampler10
        Me.ProgressBar_Sampler10.Controls.Add(Me.ProgressBarSampler10)
        Me.ProgressBar_Sampler10.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ProgressBar_Sampler10.Name = "ProgressBar_Sampler10"
        Me.ProgressBar_Sampler10.Size = New System.Drawing.Size(100, 4)
        Me.ProgressBar_Sampler10.Visible = False
        'ProgressBarSampler10
        Me.ProgressBarSampler10.BackColor = System.Drawing.Color.White
        Me.ProgressBarSampler10.Dock = System.Windows.Forms.DockStyle.Left
        Me.ProgressBarSampler10.Name = "ProgressBarSampler10"
        Me.ProgressBarSampler10.Size = New System.Drawing.Size(0, 4)
        'Panel_Sampler11
        Me.Panel_Sampler11.Controls.Add(Me.Button_Sampler11)
        Me.Panel_Sampler11.Controls.Add(Me.ProgressBar_Sampler11)
        Me.Panel_Sampler11.Controls.Add(New System.Windows.Forms.Label() With {.Name = "Sampler_Label_Sampler_NAME11", .Dock = System.Windows.Forms.DockStyle.Bottom, .Height = 18, .TextAlign = System.Drawing.ContentAlignment.MiddleCenter})
        Me.Panel_Sampler11.Controls.Add(New System.Windows.Forms.Panel() With {.Name = "Sampler_Effect_Panel_11", .BackColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer)), .Dock = System.Windows.Forms.DockStyle.Top, .Height = 6})
        Me.Panel_Sampler11.AllowDrop = True
        Me.Panel_Sampler11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel_Sampler11.Name = "Panel_Sampler11"
        'Button_Sampler11
        Me.Button_Sampler11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button_Sampler11.Name = "Button_Sampler11"
        'ProgressBar_Sampler11
        Me.ProgressBar_Sampler11.Controls.Add(Me.ProgressBarSampler11)
        Me.ProgressBar_Sampler11.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ProgressBar_Sampler11.Name = "ProgressBar_Sampler11"
        Me.ProgressBar_Sampler11.Size = New System.Drawing.Size(100, 4)
        Me.ProgressBar_Sampler11.Visible = False
        'ProgressBarSampler11
        Me.ProgressBarSampler11.BackColor = System.Drawing.Color.White
        Me.ProgressBarSampler11.Dock = System.Windows.Forms.DockStyle.Left
        Me.ProgressBarSampler11.Name = "ProgressBarSampler11"
        Me.ProgressBarSampler11.Size = New System.Drawing.Size(0, 4)
        'Panel_Sampler12
        Me.Panel_Sampler12.Controls.Add(Me.Button_Sampler12)
        Me.Panel_Sampler12.Controls.Add(Me.ProgressBar_Sampler12)
        Me.Panel_Sampler12.Controls.Add(New System.Windows.Forms.Label() With {.Name = "Sampler_Label_Sampler_NAME12", .Dock = System.Windows.Forms.DockStyle.Bottom, .Height = 18, .TextAlign = System.Drawing.ContentAlignment.MiddleCenter})
        Me.Panel_Sampler12.Controls.Add(New System.Windows.Forms.Panel() With {.Name = "Sampler_Effect_Panel_12", .BackColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer)), .Dock = System.Windows.Forms.DockStyle.Top, .Height = 6})
        Me.Panel_Sampler12.AllowDrop = True
        Me.Panel_Sampler12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel_Sampler12.Name = "Panel_Sampler12"
        'Button_Sampler12
        Me.Button_Sampler12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button_Sampler12.Name = "Button_Sampler12"
        'ProgressBar_Sampler12
        Me.ProgressBar_Sampler12.Controls.Add(Me.ProgressBarSampler12)
        Me.ProgressBar_Sampler12.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ProgressBar_Sampler12.Name = "ProgressBar_Sampler12"
        Me.ProgressBar_Sampler12.Size = New System.Drawing.Size(100, 4)
        Me.ProgressBar_Sampler12.Visible = False
        'ProgressBarSampler12
        Me.ProgressBarSampler12.BackColor = System.Drawing.Color.White
        Me.ProgressBarSampler12.Dock = System.Windows.Forms.DockStyle.Left
        Me.ProgressBarSampler12.Name = "ProgressBarSampler12"
        Me.ProgressBarSampler12.Size = New System.Drawing.Size(0, 4)
        'Panel_Sampler13
        Me.Panel_Sampler13.Controls.Add(Me.Button_Sampler13)
        Me.Panel_Sampler13.Controls.Add(Me.ProgressBar_Sampler13)
        Me.Panel_Sampler13.Controls.Add(New System.Windows.Forms.Label() With {.Name = "Sampler_Label_Sampler_NAME13", .Dock = System.Windows.Forms.DockStyle.Bottom, .Height = 18, .TextAlign = System.Drawing.ContentAlignment.MiddleCenter})
        Me.Panel_Sampler13.Controls.Add(New System.Windows.Forms.Panel() With {.Name = "Sampler_Effect_Panel_13", .BackColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer)), .Dock = System.Windows.Forms.DockStyle.Top, .Height = 6})
        Me.Panel_Sampler13.AllowDrop = True
        Me.Panel_Sampler13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel_Sampler13.Name = "Panel_Sampler13"
        'Button_Sampler13
        Me.Button_Sampler13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button_Sampler13.Name = "Button_Sampler13"
        'ProgressBar_Sampler13
        Me.ProgressBar_Sampler13.Controls.Add(Me.ProgressBarSampler13)
        Me.ProgressBar_Sampler13.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ProgressBar_Sampler13.Name = "ProgressBar_Sampler13"
        Me.ProgressBar_Sampler13.Size = New System.Drawing.Size(100, 4)
        Me.ProgressBar_Sampler13.Visible = False
        'ProgressBarSampler13
        Me.ProgressBarSampler13.BackColor = System.Drawing.Color.White
        Me.ProgressBarSampler13.Dock = System.Windows.Forms.DockStyle.Left
        Me.ProgressBarSampler13.Name = "ProgressBarSampler13"
        Me.ProgressBarSampler13.Size = New System.Drawing.Size(0, 4)
        'Panel_Sampler14
        Me.Panel_Sampler14.Controls.Add(Me.Button_Sampler14)
        Me.Panel_Sampler14.Controls.Add(Me.ProgressBar_Sampler14)
        Me.Panel_Sampler14.Controls.Add(New System.Windows.Forms.Label() With {.Name = "Sampler_Label_Sampler_NAME14", .Dock = System.Windows.Forms.DockStyle.Bottom, .Height = 18, .TextAlign = System.Drawing.ContentAlignment.MiddleCenter})
        Me.Panel_Sampler14.Controls.Add(New System.Windows.Forms.Panel() With {.Name = "Sampler_Effect_Panel_14", .BackColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer)), .Dock = System.Windows.Forms.DockStyle.Top, .Height = 6})
        Me.Panel_Sampler14.AllowDrop = True
        Me.Panel_Sampler14.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel_Sampler14.Name = "Panel_Sampler14"
        'Button_Sampler14
        Me.Button_Sampler14.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button_Sampler14.Name = "Button_Sampler14"
        'ProgressBar_Sampler14
        Me.ProgressBar_Sampler14.Controls.Add(Me.ProgressBarSampler14)
        Me.ProgressBar_Sampler14.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ProgressBar_Sampler14.Name = "ProgressBar_Sampler14"
        Me.ProgressBar_Sampler14.Size = New System.Drawing.Size(100, 4)
        Me.ProgressBar_Sampler14.Visible = False
        'ProgressBarSampler14
        Me.ProgressBarSampler14.BackColor = System.Drawing.Color.White
        Me.ProgressBarSampler14.Dock = System.Windows.Forms.DockStyle.Left
        Me.ProgressBarSampler14.Name = "ProgressBarSampler14"
        Me.ProgressBarSampler14.Size = New System.Drawing.Size(0, 4)
        'Panel_Sampler15
        Me.Panel_Sampler15.Controls.Add(Me.Button_Sampler15)
        Me.Panel_Sampler15.Controls.Add(Me.ProgressBar_Sampler15)
        Me.Panel_Sampler15.Controls.Add(New System.Windows.Forms.Label() With {.Name = "Sampler_Label_Sampler_NAME15", .Dock = System.Windows.Forms.DockStyle.Bottom, .Height = 18, .TextAlign = System.Drawing.ContentAlignment.MiddleCenter})
        Me.Panel_Sampler15.Controls.Add(New System.Windows.Forms.Panel() With {.Name = "Sampler_Effect_Panel_15", .BackColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer)), .Dock = System.Windows.Forms.DockStyle.Top, .Height = 6})
        Me.Panel_Sampler15.AllowDrop = True
        Me.Panel_Sampler15.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel_Sampler15.Name = "Panel_Sampler15"
        'Button_Sampler15
        Me.Button_Sampler15.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button_Sampler15.Name = "Button_Sampler15"
        'ProgressBar_Sampler15
        Me.ProgressBar_Sampler15.Controls.Add(Me.ProgressBarSampler15)
        Me.ProgressBar_Sampler15.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ProgressBar_Sampler15.Name = "ProgressBar_Sampler15"
        Me.ProgressBar_Sampler15.Size = New System.Drawing.Size(100, 4)
        Me.ProgressBar_Sampler15.Visible = False
        'ProgressBarSampler15
        Me.ProgressBarSampler15.BackColor = System.Drawing.Color.White
        Me.ProgressBarSampler15.Dock = System.Windows.Forms.DockStyle.Left
        Me.ProgressBarSampler15.Name = "ProgressBarSampler15"
        Me.ProgressBarSampler15.Size = New System.Drawing.Size(0, 4)
        'Panel_Sampler16
        Me.Panel_Sampler16.Controls.Add(Me.Button_Sampler16)
        Me.Panel_Sampler16.Controls.Add(Me.ProgressBar_Sampler16)
        Me.Panel_Sampler16.Controls.Add(New System.Windows.Forms.Label() With {.Name = "Sampler_Label_Sampler_NAME16", .Dock = System.Windows.Forms.DockStyle.Bottom, .Height = 18, .TextAlign = System.Drawing.ContentAlignment.MiddleCenter})
        Me.Panel_Sampler16.Controls.Add(New System.Windows.Forms.Panel() With {.Name = "Sampler_Effect_Panel_16", .BackColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer)), .Dock = System.Windows.Forms.DockStyle.Top, .Height = 6})
        Me.Panel_Sampler16.AllowDrop = True
        Me.Panel_Sampler16.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel_Sampler16.Name = "Panel_Sampler16"
        'Button_Sampler16
        Me.Button_Sampler16.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button_Sampler16.Name = "Button_Sampler16"
        'ProgressBar_Sampler16
        Me.ProgressBar_Sampler16.Controls.Add(Me.ProgressBarSampler16)
        Me.ProgressBar_Sampler16.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ProgressBar_Sampler16.Name = "ProgressBar_Sampler16"
        Me.ProgressBar_Sampler16.Size = New System.Drawing.Size(100, 4)
        Me.ProgressBar_Sampler16.Visible = False
        'ProgressBarSampler16
        Me.ProgressBarSampler16.BackColor = System.Drawing.Color.White
        Me.ProgressBarSampler16.Dock = System.Windows.Forms.DockStyle.Left
        Me.ProgressBarSampler16.Name = "ProgressBarSampler16"
        Me.ProgressBarSampler16.Size = New System.Drawing.Size(0, 4)
        'Panel3
        Me.Panel3.Controls.Add(Me.Button_Sampler_TriggerMode3)
        Me.Panel3.Controls.Add(Me.Button_Sampler_FX3)
        Me.Panel3.Controls.Add(Me.Label_Sampler_NAME3)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Name = "Panel3"
        'Label_Sampler_NAME3
        Me.Label_Sampler_NAME3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label_Sampler_NAME3.Name = "Label_Sampler_NAME3"
        Me.Label_Sampler_NAME3.Size = New System.Drawing.Size(120, 18)
        Me.Label_Sampler_NAME3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Button_Sampler_FX3
        Me.Button_Sampler_FX3.Dock = System.Windows.Forms.DockStyle.Left
        Me.Button_Sampler_FX3.Name = "Button_Sampler_FX3"
        Me.Button_Sampler_FX3.Size = New System.Drawing.Size(56, 40)
        'Button_Sampler_TriggerMode3
        Me.Button_Sampler_TriggerMode3.Dock = System.Windows.Forms.DockStyle.Left
        Me.Button_Sampler_TriggerMode3.Name = "Button_Sampler_TriggerMode3"
        Me.Button_Sampler_TriggerMode3.Size = New System.Drawing.Size(56, 40)
        Me.Button_Sampler_TriggerMode3.Tag = "Samplers_17To24"
        'Panel_Sampler17
        Me.Panel_Sampler17.Controls.Add(Me.Button_Sampler17)
        Me.Panel_Sampler17.Controls.Add(Me.ProgressBar_Sampler17)
        Me.Panel_Sampler17.Controls.Add(New System.Windows.Forms.Label() With {.Name = "Sampler_Label_Sampler_NAME17", .Dock = System.Windows.Forms.DockStyle.Bottom, .Height = 18, .TextAlign = System.Drawing.ContentAlignment.MiddleCenter})
        Me.Panel_Sampler17.Controls.Add(New System.Windows.Forms.Panel() With {.Name = "Sampler_Effect_Panel_17", .BackColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer)), .Dock = System.Windows.Forms.DockStyle.Top, .Height = 6})
        Me.Panel_Sampler17.AllowDrop = True
        Me.Panel_Sampler17.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel_Sampler17.Name = "Panel_Sampler17"
        'Button_Sampler17
        Me.Button_Sampler17.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button_Sampler17.Name = "Button_Sampler17"
        'ProgressBar_Sampler17
        Me.ProgressBar_Sampler17.Controls.Add(Me.ProgressBarSampler17)
        Me.ProgressBar_Sampler17.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ProgressBar_Sampler17.Name = "ProgressBar_Sampler17"
        Me.ProgressBar_Sampler17.Size = New System.Drawing.Size(100, 4)
        Me.ProgressBar_Sampler17.Visible = False
        'ProgressBarSampler17
        Me.ProgressBarSampler17.BackColor = System.Drawing.Color.White
        Me.ProgressBarSampler17.Dock = System.Windows.Forms.DockStyle.Left
        Me.ProgressBarSampler17.Name = "ProgressBarSampler17"
        Me.ProgressBarSampler17.Size = New System.Drawing.Size(0, 4)
        'Panel_Sampler18
        Me.Panel_Sampler18.Controls.Add(Me.Button_Sampler18)
        Me.Panel_Sampler18.Controls.Add(Me.ProgressBar_Sampler18)
        Me.Panel_Sampler18.Controls.Add(New System.Windows.Forms.Label() With {.Name = "Sampler_Label_Sampler_NAME18", .Dock = System.Windows.Forms.DockStyle.Bottom, .Height = 18, .TextAlign = System.Drawing.ContentAlignment.MiddleCenter})
        Me.Panel_Sampler18.Controls.Add(New System.Windows.Forms.Panel() With {.Name = "Sampler_Effect_Panel_18", .BackColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer)), .Dock = System.Windows.Forms.DockStyle.Top, .Height = 6})
        Me.Panel_Sampler18.AllowDrop = True
        Me.Panel_Sampler18.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel_Sampler18.Name = "Panel_Sampler18"
        'Button_Sampler18
        Me.Button_Sampler18.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button_Sampler18.Name = "Button_Sampler18"
        'ProgressBar_Sampler18
        Me.ProgressBar_Sampler18.Controls.Add(Me.ProgressBarSampler18)
        Me.ProgressBar_Sampler18.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ProgressBar_Sampler18.Name = "ProgressBar_Sampler18"
        Me.ProgressBar_Sampler18.Size = New System.Drawing.Size(100, 4)
        Me.ProgressBar_Sampler18.Visible = False
        'ProgressBarSampler18
        Me.ProgressBarSampler18.BackColor = System.Drawing.Color.White
        Me.ProgressBarSampler18.Dock = System.Windows.Forms.DockStyle.Left
        Me.ProgressBarSampler18.Name = "ProgressBarSampler18"
        Me.ProgressBarSampler18.Size = New System.Drawing.Size(0, 4)
        'Panel_Sampler19
        Me.Panel_Sampler19.Controls.Add(Me.Button_Sampler19)
        Me.Panel_Sampler19.Controls.Add(Me.ProgressBar_Sampler19)
        Me.Panel_Sampler19.Controls.Add(New System.Windows.Forms.Label() With {.Name = "Sampler_Label_Sampler_NAME19", .Dock = System.Windows.Forms.DockStyle.Bottom, .Height = 18, .TextAlign = System.Drawing.ContentAlignment.MiddleCenter})
        Me.Panel_Sampler19.Controls.Add(New System.Windows.Forms.Panel() With {.Name = "Sampler_Effect_Panel_19", .BackColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer)), .Dock = System.Windows.Forms.DockStyle.Top, .Height = 6})
        Me.Panel_Sampler19.AllowDrop = True
        Me.Panel_Sampler19.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel_Sampler19.Name = "Panel_Sampler19"
        'Button_Sampler19
        Me.Button_Sampler19.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button_Sampler19.Name = "Button_Sampler19"
        'ProgressBar_Sampler19
        Me.ProgressBar_Sampler19.Controls.Add(Me.ProgressBarSampler19)
        Me.ProgressBar_Sampler19.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ProgressBar_Sampler19.Name = "ProgressBar_Sampler19"
        Me.ProgressBar_Sampler19.Size = New System.Drawing.Size(100, 4)
        Me.ProgressBar_Sampler19.Visible = False
        'ProgressBarSampler19
        Me.ProgressBarSampler19.BackColor = System.Drawing.Color.White
        Me.ProgressBarSampler19.Dock = System.Windows.Forms.DockStyle.Left
        Me.ProgressBarSampler19.Name = "ProgressBarSampler19"
        Me.ProgressBarSampler19.Size = New System.Drawing.Size(0, 4)
        'Panel_Sampler20
        Me.Panel_Sampler20.Controls.Add(Me.Button_Sampler20)
        Me.Panel_Sampler20.Controls.Add(Me.ProgressBar_Sampler20)
        Me.Panel_Sampler20.Controls.Add(New System.Windows.Forms.Label() With {.Name = "Sampler_Label_Sampler_NAME20", .Dock = System.Windows.Forms.DockStyle.Bottom, .Height = 18, .TextAlign = System.Drawing.ContentAlignment.MiddleCenter})
        Me.Panel_Sampler20.Controls.Add(New System.Windows.Forms.Panel() With {.Name = "Sampler_Effect_Panel_20", .BackColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer)), .Dock = System.Windows.Forms.DockStyle.Top, .Height = 6})
        Me.Panel_Sampler20.AllowDrop = True
        Me.Panel_Sampler20.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel_Sampler20.Name = "Panel_Sampler20"
        'Button_Sampler20
        Me.Button_Sampler20.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button_Sampler20.Name = "Button_Sampler20"
        'ProgressBar_Sampler20
        Me.ProgressBar_Sampler20.Controls.Add(Me.ProgressBarSampler20)
        Me.ProgressBar_Sampler20.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ProgressBar_Sampler20.Name = "ProgressBar_Sampler20"
        Me.ProgressBar_Sampler20.Size = New System.Drawing.Size(100, 4)
        Me.ProgressBar_Sampler20.Visible = False
        'ProgressBarSampler20
        Me.ProgressBarSampler20.BackColor = System.Drawing.Color.White
        Me.ProgressBarSampler20.Dock = System.Windows.Forms.DockStyle.Left
        Me.ProgressBarSampler20.Name = "ProgressBarSampler20"
        Me.ProgressBarSampler20.Size = New System.Drawing.Size(0, 4)
        'Panel_Sampler21
        Me.Panel_Sampler21.Controls.Add(Me.Button_Sampler21)
        Me.Panel_Sampler21.Controls.Add(Me.ProgressBar_Sampler21)
        Me.Panel_Sampler21.Controls.Add(New System.Windows.Forms.Label() With {.Name = "Sampler_Label_Sampler_NAME21", .Dock = System.Windows.Forms.DockStyle.Bottom, .Height = 18, .TextAlign = System.Drawing.ContentAlignment.MiddleCenter})
        Me.Panel_Sampler21.Controls.Add(New System.Windows.Forms.Panel() With {.Name = "Sampler_Effect_Panel_21", .BackColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer)), .Dock = System.Windows.Forms.DockStyle.Top, .Height = 6})
        Me.Panel_Sampler21.AllowDrop = True
        Me.Panel_Sampler21.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel_Sampler21.Name = "Panel_Sampler21"
        'Button_Sampler21
        Me.Button_Sampler21.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button_Sampler21.Name = "Button_Sampler21"
        'ProgressBar_Sampler21
        Me.ProgressBar_Sampler21.Controls.Add(Me.ProgressBarSampler21)
        Me.ProgressBar_Sampler21.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ProgressBar_Sampler21.Name = "ProgressBar_Sampler21"
        Me.ProgressBar_Sampler21.Size = New System.Drawing.Size(100, 4)
        Me.ProgressBar_Sampler21.Visible = False
        'ProgressBarSampler21
        Me.ProgressBarSampler21.BackColor = System.Drawing.Color.White
        Me.ProgressBarSampler21.Dock = System.Windows.Forms.DockStyle.Left
        Me.ProgressBarSampler21.Name = "ProgressBarSampler21"
        Me.ProgressBarSampler21.Size = New System.Drawing.Size(0, 4)
        'Panel_Sampler22
        Me.Panel_Sampler22.Controls.Add(Me.Button_Sampler22)
        Me.Panel_Sampler22.Controls.Add(Me.ProgressBar_Sampler22)
        Me.Panel_Sampler22.Controls.Add(New System.Windows.Forms.Label() With {.Name = "Sampler_Label_Sampler_NAME22", .Dock = System.Windows.Forms.DockStyle.Bottom, .Height = 18, .TextAlign = System.Drawing.ContentAlignment.MiddleCenter})
        Me.Panel_Sampler22.Controls.Add(New System.Windows.Forms.Panel() With {.Name = "Sampler_Effect_Panel_22", .BackColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer)), .Dock = System.Windows.Forms.DockStyle.Top, .Height = 6})
        Me.Panel_Sampler22.AllowDrop = True
        Me.Panel_Sampler22.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel_Sampler22.Name = "Panel_Sampler22"
        'Button_Sampler22
        Me.Button_Sampler22.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button_Sampler22.Name = "Button_Sampler22"
        'ProgressBar_Sampler22
        Me.ProgressBar_Sampler22.Controls.Add(Me.ProgressBarSampler22)
        Me.ProgressBar_Sampler22.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ProgressBar_Sampler22.Name = "ProgressBar_Sampler22"
        Me.ProgressBar_Sampler22.Size = New System.Drawing.Size(100, 4)
        Me.ProgressBar_Sampler22.Visible = False
        'ProgressBarSampler22
        Me.ProgressBarSampler22.BackColor = System.Drawing.Color.White
        Me.ProgressBarSampler22.Dock = System.Windows.Forms.DockStyle.Left
        Me.ProgressBarSampler22.Name = "ProgressBarSampler22"
        Me.ProgressBarSampler22.Size = New System.Drawing.Size(0, 4)
        'Panel_Sampler23
        Me.Panel_Sampler23.Controls.Add(Me.Button_Sampler23)
        Me.Panel_Sampler23.Controls.Add(Me.ProgressBar_Sampler23)
        Me.Panel_Sampler23.Controls.Add(New System.Windows.Forms.Label() With {.Name = "Sampler_Label_Sampler_NAME23", .Dock = System.Windows.Forms.DockStyle.Bottom, .Height = 18, .TextAlign = System.Drawing.ContentAlignment.MiddleCenter})
        Me.Panel_Sampler23.Controls.Add(New System.Windows.Forms.Panel() With {.Name = "Sampler_Effect_Panel_23", .BackColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer)), .Dock = System.Windows.Forms.DockStyle.Top, .Height = 6})
        Me.Panel_Sampler23.AllowDrop = True
        Me.Panel_Sampler23.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel_Sampler23.Name = "Panel_Sampler23"
        'Button_Sampler23
        Me.Button_Sampler23.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button_Sampler23.Name = "Button_Sampler23"
        'ProgressBar_Sampler23
        Me.ProgressBar_Sampler23.Controls.Add(Me.ProgressBarSampler23)
        Me.ProgressBar_Sampler23.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ProgressBar_Sampler23.Name = "ProgressBar_Sampler23"
        Me.ProgressBar_Sampler23.Size = New System.Drawing.Size(100, 4)
        Me.ProgressBar_Sampler23.Visible = False
        'ProgressBarSampler23
        Me.ProgressBarSampler23.BackColor = System.Drawing.Color.White
        Me.ProgressBarSampler23.Dock = System.Windows.Forms.DockStyle.Left
        Me.ProgressBarSampler23.Name = "ProgressBarSampler23"
        Me.ProgressBarSampler23.Size = New System.Drawing.Size(0, 4)
        'Panel_Sampler24
        Me.Panel_Sampler24.Controls.Add(Me.Button_Sampler24)
        Me.Panel_Sampler24.Controls.Add(Me.ProgressBar_Sampler24)
        Me.Panel_Sampler24.Controls.Add(New System.Windows.Forms.Label() With {.Name = "Sampler_Label_Sampler_NAME24", .Dock = System.Windows.Forms.DockStyle.Bottom, .Height = 18, .TextAlign = System.Drawing.ContentAlignment.MiddleCenter})
        Me.Panel_Sampler24.Controls.Add(New System.Windows.Forms.Panel() With {.Name = "Sampler_Effect_Panel_24", .BackColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer)), .Dock = System.Windows.Forms.DockStyle.Top, .Height = 6})
        Me.Panel_Sampler24.AllowDrop = True
        Me.Panel_Sampler24.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel_Sampler24.Name = "Panel_Sampler24"
        'Button_Sampler24
        Me.Button_Sampler24.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button_Sampler24.Name = "Button_Sampler24"
        'ProgressBar_Sampler24
        Me.ProgressBar_Sampler24.Controls.Add(Me.ProgressBarSampler24)
        Me.ProgressBar_Sampler24.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ProgressBar_Sampler24.Name = "ProgressBar_Sampler24"
        Me.ProgressBar_Sampler24.Size = New System.Drawing.Size(100, 4)
        Me.ProgressBar_Sampler24.Visible = False
        'ProgressBarSampler24
        Me.ProgressBarSampler24.BackColor = System.Drawing.Color.White
        Me.ProgressBarSampler24.Dock = System.Windows.Forms.DockStyle.Left
        Me.ProgressBarSampler24.Name = "ProgressBarSampler24"
        Me.ProgressBarSampler24.Size = New System.Drawing.Size(0, 4)
        'Panel4
        Me.Panel4.Controls.Add(Me.Button_Sampler_TriggerMode4)
        Me.Panel4.Controls.Add(Me.Button_Sampler_FX4)
        Me.Panel4.Controls.Add(Me.Label_Sampler_NAME4)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Name = "Panel4"
        'Label_Sampler_NAME4
        Me.Label_Sampler_NAME4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label_Sampler_NAME4.Name = "Label_Sampler_NAME4"
        Me.Label_Sampler_NAME4.Size = New System.Drawing.Size(120, 18)
        Me.Label_Sampler_NAME4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Button_Sampler_FX4
        Me.Button_Sampler_FX4.Dock = System.Windows.Forms.DockStyle.Left
        Me.Button_Sampler_FX4.Name = "Button_Sampler_FX4"
        Me.Button_Sampler_FX4.Size = New System.Drawing.Size(56, 40)
        'Button_Sampler_TriggerMode4
        Me.Button_Sampler_TriggerMode4.Dock = System.Windows.Forms.DockStyle.Left
        Me.Button_Sampler_TriggerMode4.Name = "Button_Sampler_TriggerMode4"
        Me.Button_Sampler_TriggerMode4.Size = New System.Drawing.Size(56, 40)
        Me.Button_Sampler_TriggerMode4.Tag = "Samplers_25To32"
        'Panel_Sampler25
        Me.Panel_Sampler25.Controls.Add(Me.Button_Sampler25)
        Me.Panel_Sampler25.Controls.Add(Me.ProgressBar_Sampler25)
        Me.Panel_Sampler25.Controls.Add(New System.Windows.Forms.Label() With {.Name = "Sampler_Label_Sampler_NAME25", .Dock = System.Windows.Forms.DockStyle.Bottom, .Height = 18, .TextAlign = System.Drawing.ContentAlignment.MiddleCenter})
        Me.Panel_Sampler25.Controls.Add(New System.Windows.Forms.Panel() With {.Name = "Sampler_Effect_Panel_25", .BackColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer)), .Dock = System.Windows.Forms.DockStyle.Top, .Height = 6})
        Me.Panel_Sampler25.AllowDrop = True
        Me.Panel_Sampler25.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel_Sampler25.Name = "Panel_Sampler25"
        'Button_Sampler25
        Me.Button_Sampler25.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button_Sampler25.Name = "Button_Sampler25"
        'ProgressBar_Sampler25
        Me.ProgressBar_Sampler25.Controls.Add(Me.ProgressBarSampler25)
        Me.ProgressBar_Sampler25.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ProgressBar_Sampler25.Name = "ProgressBar_Sampler25"
        Me.ProgressBar_Sampler25.Size = New System.Drawing.Size(100, 4)
        Me.ProgressBar_Sampler25.Visible = False
        'ProgressBarSampler25
        Me.ProgressBarSampler25.BackColor = System.Drawing.Color.White
        Me.ProgressBarSampler25.Dock = System.Windows.Forms.DockStyle.Left
        Me.ProgressBarSampler25.Name = "ProgressBarSampler25"
        Me.ProgressBarSampler25.Size = New System.Drawing.Size(0, 4)
        'Panel_Sampler26
        Me.Panel_Sampler26.Controls.Add(Me.Button_Sampler26)
        Me.Panel_Sampler26.Controls.Add(Me.ProgressBar_Sampler26)
        Me.Panel_Sampler26.Controls.Add(New System.Windows.Forms.Label() With {.Name = "Sampler_Label_Sampler_NAME26", .Dock = System.Windows.Forms.DockStyle.Bottom, .Height = 18, .TextAlign = System.Drawing.ContentAlignment.MiddleCenter})
        Me.Panel_Sampler26.Controls.Add(New System.Windows.Forms.Panel() With {.Name = "Sampler_Effect_Panel_26", .BackColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer)), .Dock = System.Windows.Forms.DockStyle.Top, .Height = 6})
        Me.Panel_Sampler26.AllowDrop = True
        Me.Panel_Sampler26.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel_Sampler26.Name = "Panel_Sampler26"
        'Button_Sampler26
        Me.Button_Sampler26.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button_Sampler26.Name = "Button_Sampler26"
        'ProgressBar_Sampler26
        Me.ProgressBar_Sampler26.Controls.Add(Me.ProgressBarSampler26)
        Me.ProgressBar_Sampler26.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ProgressBar_Sampler26.Name = "ProgressBar_Sampler26"
        Me.ProgressBar_Sampler26.Size = New System.Drawing.Size(100, 4)
        Me.ProgressBar_Sampler26.Visible = False
        'ProgressBarSampler26
        Me.ProgressBarSampler26.BackColor = System.Drawing.Color.White
        Me.ProgressBarSampler26.Dock = System.Windows.Forms.DockStyle.Left
        Me.ProgressBarSampler26.Name = "ProgressBarSampler26"
        Me.ProgressBarSampler26.Size = New System.Drawing.Size(0, 4)
        'Panel_Sampler27
        Me.Panel_Sampler27.Controls.Add(Me.Button_Sampler27)
        Me.Panel_Sampler27.Controls.Add(Me.ProgressBar_Sampler27)
        Me.Panel_Sampler27.Controls.Add(New System.Windows.Forms.Label() With {.Name = "Sampler_Label_Sampler_NAME27", .Dock = System.Windows.Forms.DockStyle.Bottom, .Height = 18, .TextAlign = System.Drawing.ContentAlignment.MiddleCenter})
        Me.Panel_Sampler27.Controls.Add(New System.Windows.Forms.Panel() With {.Name = "Sampler_Effect_Panel_27", .BackColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer)), .Dock = System.Windows.Forms.DockStyle.Top, .Height = 6})
        Me.Panel_Sampler27.AllowDrop = True
        Me.Panel_Sampler27.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel_Sampler27.Name = "Panel_Sampler27"
        'Button_Sampler27
        Me.Button_Sampler27.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button_Sampler27.Name = "Button_Sampler27"
        'ProgressBar_Sampler27
        Me.ProgressBar_Sampler27.Controls.Add(Me.ProgressBarSampler27)
        Me.ProgressBar_Sampler27.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ProgressBar_Sampler27.Name = "ProgressBar_Sampler27"
        Me.ProgressBar_Sampler27.Size = New System.Drawing.Size(100, 4)
        Me.ProgressBar_Sampler27.Visible = False
        'ProgressBarSampler27
        Me.ProgressBarSampler27.BackColor = System.Drawing.Color.White
        Me.ProgressBarSampler27.Dock = System.Windows.Forms.DockStyle.Left
        Me.ProgressBarSampler27.Name = "ProgressBarSampler27"
        Me.ProgressBarSampler27.Size = New System.Drawing.Size(0, 4)
        'Panel_Sampler28
        Me.Panel_Sampler28.Controls.Add(Me.Button_Sampler28)
        Me.Panel_Sampler28.Controls.Add(Me.ProgressBar_Sampler28)
        Me.Panel_Sampler28.Controls.Add(New System.Windows.Forms.Label() With {.Name = "Sampler_Label_Sampler_NAME28", .Dock = System.Windows.Forms.DockStyle.Bottom, .Height = 18, .TextAlign = System.Drawing.ContentAlignment.MiddleCenter})
        Me.Panel_Sampler28.Controls.Add(New System.Windows.Forms.Panel() With {.Name = "Sampler_Effect_Panel_28", .BackColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer)), .Dock = System.Windows.Forms.DockStyle.Top, .Height = 6})
        Me.Panel_Sampler28.AllowDrop = True
        Me.Panel_Sampler28.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel_Sampler28.Name = "Panel_Sampler28"
        'Button_Sampler28
        Me.Button_Sampler28.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button_Sampler28.Name = "Button_Sampler28"
        'ProgressBar_Sampler28
        Me.ProgressBar_Sampler28.Controls.Add(Me.ProgressBarSampler28)
        Me.ProgressBar_Sampler28.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ProgressBar_Sampler28.Name = "ProgressBar_Sampler28"
        Me.ProgressBar_Sampler28.Size = New System.Drawing.Size(100, 4)
        Me.ProgressBar_Sampler28.Visible = False
        'ProgressBarSampler28
        Me.ProgressBarSampler28.BackColor = System.Drawing.Color.White
        Me.ProgressBarSampler28.Dock = System.Windows.Forms.DockStyle.Left
        Me.ProgressBarSampler28.Name = "ProgressBarSampler28"
        Me.ProgressBarSampler28.Size = New System.Drawing.Size(0, 4)
        'Panel_Sampler29
        Me.Panel_Sampler29.Controls.Add(Me.Button_Sampler29)
        Me.Panel_Sampler29.Controls.Add(Me.ProgressBar_Sampler29)
        Me.Panel_Sampler29.Controls.Add(New System.Windows.Forms.Label() With {.Name = "Sampler_Label_Sampler_NAME29", .Dock = System.Windows.Forms.DockStyle.Bottom, .Height = 18, .TextAlign = System.Drawing.ContentAlignment.MiddleCenter})
        Me.Panel_Sampler29.Controls.Add(New System.Windows.Forms.Panel() With {.Name = "Sampler_Effect_Panel_29", .BackColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer)), .Dock = System.Windows.Forms.DockStyle.Top, .Height = 6})
        Me.Panel_Sampler29.AllowDrop = True
        Me.Panel_Sampler29.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel_Sampler29.Name = "Panel_Sampler29"
        'Button_Sampler29
        Me.Button_Sampler29.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button_Sampler29.Name = "Button_Sampler29"
        'ProgressBar_Sampler29
        Me.ProgressBar_Sampler29.Controls.Add(Me.ProgressBarSampler29)
        Me.ProgressBar_Sampler29.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ProgressBar_Sampler29.Name = "ProgressBar_Sampler29"
        Me.ProgressBar_Sampler29.Size = New System.Drawing.Size(100, 4)
        Me.ProgressBar_Sampler29.Visible = False
        'ProgressBarSampler29
        Me.ProgressBarSampler29.BackColor = System.Drawing.Color.White
        Me.ProgressBarSampler29.Dock = System.Windows.Forms.DockStyle.Left
        Me.ProgressBarSampler29.Name = "ProgressBarSampler29"
        Me.ProgressBarSampler29.Size = New System.Drawing.Size(0, 4)
        'Panel_Sampler30
        Me.Panel_Sampler30.Controls.Add(Me.Button_Sampler30)
        Me.Panel_Sampler30.Controls.Add(Me.ProgressBar_Sampler30)
        Me.Panel_Sampler30.Controls.Add(New System.Windows.Forms.Label() With {.Name = "Sampler_Label_Sampler_NAME30", .Dock = System.Windows.Forms.DockStyle.Bottom, .Height = 18, .TextAlign = System.Drawing.ContentAlignment.MiddleCenter})
        Me.Panel_Sampler30.Controls.Add(New System.Windows.Forms.Panel() With {.Name = "Sampler_Effect_Panel_30", .BackColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer)), .Dock = System.Windows.Forms.DockStyle.Top, .Height = 6})
        Me.Panel_Sampler30.AllowDrop = True
        Me.Panel_Sampler30.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel_Sampler30.Name = "Panel_Sampler30"
        'Button_Sampler30
        Me.Button_Sampler30.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button_Sampler30.Name = "Button_Sampler30"
        'ProgressBar_Sampler30
        Me.ProgressBar_Sampler30.Controls.Add(Me.ProgressBarSampler30)
        Me.ProgressBar_Sampler30.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ProgressBar_Sampler30.Name = "ProgressBar_Sampler30"
        Me.ProgressBar_Sampler30.Size = New System.Drawing.Size(100, 4)
        Me.ProgressBar_Sampler30.Visible = False
        'ProgressBarSampler30
        Me.ProgressBarSampler30.BackColor = System.Drawing.Color.White
        Me.ProgressBarSampler30.Dock = System.Windows.Forms.DockStyle.Left
        Me.ProgressBarSampler30.Name = "ProgressBarSampler30"
        Me.ProgressBarSampler30.Size = New System.Drawing.Size(0, 4)
        'Panel_Sampler31
        Me.Panel_Sampler31.Controls.Add(Me.Button_Sampler31)
        Me.Panel_Sampler31.Controls.Add(Me.ProgressBar_Sampler31)
        Me.Panel_Sampler31.Controls.Add(New System.Windows.Forms.Label() With {.Name = "Sampler_Label_Sampler_NAME31", .Dock = System.Windows.Forms.DockStyle.Bottom, .Height = 18, .TextAlign = System.Drawing.ContentAlignment.MiddleCenter})
        Me.Panel_Sampler31.Controls.Add(New System.Windows.Forms.Panel() With {.Name = "Sampler_Effect_Panel_31", .BackColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer)), .Dock = System.Windows.Forms.DockStyle.Top, .Height = 6})
        Me.Panel_Sampler31.AllowDrop = True
        Me.Panel_Sampler31.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel_Sampler31.Name = "Panel_Sampler31"
        'Button_Sampler31
        Me.Button_Sampler31.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button_Sampler31.Name = "Button_Sampler31"
        'ProgressBar_Sampler31
        Me.ProgressBar_Sampler31.Controls.Add(Me.ProgressBarSampler31)
        Me.ProgressBar_Sampler31.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ProgressBar_Sampler31.Name = "ProgressBar_Sampler31"
        Me.ProgressBar_Sampler31.Size = New System.Drawing.Size(100, 4)
        Me.ProgressBar_Sampler31.Visible = False
        'ProgressBarSampler31
        Me.ProgressBarSampler31.BackColor = System.Drawing.Color.White
        Me.ProgressBarSampler31.Dock = System.Windows.Forms.DockStyle.Left
        Me.ProgressBarSampler31.Name = "ProgressBarSampler31"
        Me.ProgressBarSampler31.Size = New System.Drawing.Size(0, 4)
        'Panel_Sampler32
        Me.Panel_Sampler32.Controls.Add(Me.Button_Sampler32)
        Me.Panel_Sampler32.Controls.Add(Me.ProgressBar_Sampler32)
        Me.Panel_Sampler32.Controls.Add(New System.Windows.Forms.Label() With {.Name = "Sampler_Label_Sampler_NAME32", .Dock = System.Windows.Forms.DockStyle.Bottom, .Height = 18, .TextAlign = System.Drawing.ContentAlignment.MiddleCenter})
        Me.Panel_Sampler32.Controls.Add(New System.Windows.Forms.Panel() With {.Name = "Sampler_Effect_Panel_32", .BackColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer)), .Dock = System.Windows.Forms.DockStyle.Top, .Height = 6})
        Me.Panel_Sampler32.AllowDrop = True
        Me.Panel_Sampler32.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel_Sampler32.Name = "Panel_Sampler32"
        'Button_Sampler32
        Me.Button_Sampler32.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button_Sampler32.Name = "Button_Sampler32"
        'ProgressBar_Sampler32
        Me.ProgressBar_Sampler32.Controls.Add(Me.ProgressBarSampler32)
        Me.ProgressBar_Sampler32.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ProgressBar_Sampler32.Name = "ProgressBar_Sampler32"
        Me.ProgressBar_Sampler32.Size = New System.Drawing.Size(100, 4)
        Me.ProgressBar_Sampler32.Visible = False
        'ProgressBarSampler32
        Me.ProgressBarSampler32.BackColor = System.Drawing.Color.White
        Me.ProgressBarSampler32.Dock = System.Windows.Forms.DockStyle.Left
        Me.ProgressBarSampler32.Name = "ProgressBarSampler32"
        Me.ProgressBarSampler32.Size = New System.Drawing.Size(0, 4)
        'Panel_Top
        Me.Panel_Top.Controls.Add(Me.TableLayoutPanel_Top)
        Me.Panel_Top.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel_Top.Name = "Panel_Top"
        Me.Panel_Top.Size = New System.Drawing.Size(1280, 40)
        'TableLayoutPanel_Top
        Me.TableLayoutPanel_Top.ColumnCount = 3
        Me.TableLayoutPanel_Top.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 330!))
        Me.TableLayoutPanel_Top.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100!))
        Me.TableLayoutPanel_Top.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 200!))
        Me.TableLayoutPanel_Top.Controls.Add(Me.Panel_TopLeft, 0, 0)
        Me.TableLayoutPanel_Top.Controls.Add(Me.Label_Time, 1, 0)
        Me.TableLayoutPanel_Top.Controls.Add(Me.Panel_TopRight, 2, 0)
        Me.TableLayoutPanel_Top.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel_Top.Name = "TableLayoutPanel_Top"
        Me.TableLayoutPanel_Top.RowCount = 1
        Me.TableLayoutPanel_Top.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100!))
        'Panel_TopLeft
        Me.Panel_TopLeft.Controls.Add(Me.Button_Tools)
        Me.Panel_TopLeft.Controls.Add(Me.Button_Settings)
        Me.Panel_TopLeft.Controls.Add(Me.Button_Menu)
        Me.Panel_TopLeft.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel_TopLeft.Name = "Panel_TopLeft"
        'Button_Menu
        Me.Button_Menu.Dock = System.Windows.Forms.DockStyle.Left
        Me.Button_Menu.Name = "Button_Menu"
        Me.Button_Menu.Size = New System.Drawing.Size(100, 34)
        Me.Button_Menu.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        'Button_Settings
        Me.Button_Settings.Dock = System.Windows.Forms.DockStyle.Left
        Me.Button_Settings.Name = "Button_Settings"
        Me.Button_Settings.Size = New System.Drawing.Size(110, 34)
        Me.Button_Settings.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        'Button_Tools
        Me.Button_Tools.Dock = System.Windows.Forms.DockStyle.Left
        Me.Button_Tools.Name = "Button_Tools"
        Me.Button_Tools.Size = New System.Drawing.Size(100, 34)
        'Label_Time
        Me.Label_Time.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label_Time.Name = "Label_Time"
        Me.Label_Time.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Panel_TopRight
        Me.Panel_TopRight.Controls.Add(Me.Button1)
        Me.Panel_TopRight.Controls.Add(Me.Button6)
        Me.Panel_TopRight.Controls.Add(Me.Button_Activate)
        Me.Panel_TopRight.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel_TopRight.Name = "Panel_TopRight"
        'Button_Activate
        Me.Button_Activate.Dock = System.Windows.Forms.DockStyle.Right
        Me.Button_Activate.Name = "Button_Activate"
        Me.Button_Activate.Size = New System.Drawing.Size(130, 34)
        Me.Button_Activate.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        'Button1
        Me.Button1.Location = New System.Drawing.Point(0, 0)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(20, 20)
        Me.Button1.Visible = False
        'Button6
        Me.Button6.Location = New System.Drawing.Point(20, 0)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(20, 20)
        Me.Button6.Visible = False
        'TableLayoutPanel_PLAYERS
        Me.TableLayoutPanel_PLAYERS.ColumnCount = 3
        Me.TableLayoutPanel_PLAYERS.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 40!))
        Me.TableLayoutPanel_PLAYERS.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20!))
        Me.TableLayoutPanel_PLAYERS.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 40!))
        Me.TableLayoutPanel_PLAYERS.Controls.Add(Me.Panel_Center, 1, 0)
        Me.TableLayoutPanel_PLAYERS.Controls.Add(Me.Label_ScanningBPM_PLAYER1, 0, 0)
        Me.TableLayoutPanel_PLAYERS.Controls.Add(Me.Panel_PLAYER1, 0, 1)
        Me.TableLayoutPanel_PLAYERS.Controls.Add(Me.Label_ScanningBPM_PLAYER2, 2, 0)
        Me.TableLayoutPanel_PLAYERS.Controls.Add(Me.Panel_PLAYER2, 2, 1)
        Me.TableLayoutPanel_PLAYERS.Dock = System.Windows.Forms.DockStyle.Top
        Me.TableLayoutPanel_PLAYERS.Name = "TableLayoutPanel_PLAYERS"
        Me.TableLayoutPanel_PLAYERS.RowCount = 2
        Me.TableLayoutPanel_PLAYERS.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel_PLAYERS.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100!))
        Me.TableLayoutPanel_PLAYERS.Size = New System.Drawing.Size(1280, 430)
        Me.TableLayoutPanel_PLAYERS.SetRowSpan(Me.Panel_Center, 2)
        'Panel_Center
        Me.Panel_Center.Controls.Add(Me.Panel_Mixer)
        Me.Panel_Center.Controls.Add(Me.Panel_Recorder)
        Me.Panel_Center.Controls.Add(Me.Panel_Video)
        Me.Panel_Center.Controls.Add(Me.Panel_Beats)
        Me.Panel_Center.Controls.Add(Me.TableLayoutPanel_Center_Buttons)
        Me.Panel_Center.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel_Center.Name = "Panel_Center"
        'Panel_Mixer
        Me.Panel_Mixer.Controls.Add(Me.TableLayoutPanel9)
        Me.Panel_Mixer.Controls.Add(Me.TableLayoutPanel1)
        Me.Panel_Mixer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel_Mixer.Name = "Panel_Mixer"
        Me.Panel_Mixer.Size = New System.Drawing.Size(256, 330)
        'TableLayoutPanel9
        Me.TableLayoutPanel9.ColumnCount = 4
        Me.TableLayoutPanel9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 30!))
        Me.TableLayoutPanel9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20!))
        Me.TableLayoutPanel9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20!))
        Me.TableLayoutPanel9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 30!))
        Me.TableLayoutPanel9.Controls.Add(Me.Label_High_PLAYER1, 0, 0)
        Me.TableLayoutPanel9.Controls.Add(Me.Knob_High_PLAYER1, 0, 1)
        Me.TableLayoutPanel9.Controls.Add(Me.Label_Mid_PLAYER1, 0, 2)
        Me.TableLayoutPanel9.Controls.Add(Me.Knob_Mid_PLAYER1, 0, 3)
        Me.TableLayoutPanel9.Controls.Add(Me.Label_Low_PLAYER1, 0, 4)
        Me.TableLayoutPanel9.Controls.Add(Me.Knob_Low_PLAYER1, 0, 5)
        Me.TableLayoutPanel9.Controls.Add(Me.Label_Filter_PLAYER1, 0, 6)
        Me.TableLayoutPanel9.Controls.Add(Me.Knob_Filter_PLAYER1, 0, 7)
        Me.TableLayoutPanel9.Controls.Add(Me.TrackBar_Volume_PLAYER1, 1, 0)
        Me.TableLayoutPanel9.Controls.Add(Me.Label_High_PLAYER2, 3, 0)
        Me.TableLayoutPanel9.Controls.Add(Me.Knob_High_PLAYER2, 3, 1)
        Me.TableLayoutPanel9.Controls.Add(Me.Label_Mid_PLAYER2, 3, 2)
        Me.TableLayoutPanel9.Controls.Add(Me.Knob_Mid_PLAYER2, 3, 3)
        Me.TableLayoutPanel9.Controls.Add(Me.Label_Low_PLAYER2, 3, 4)
        Me.TableLayoutPanel9.Controls.Add(Me.Knob_Low_PLAYER2, 3, 5)
        Me.TableLayoutPanel9.Controls.Add(Me.Label_Filter_PLAYER2, 3, 6)
        Me.TableLayoutPanel9.Controls.Add(Me.Knob_Filter_PLAYER2, 3, 7)
        Me.TableLayoutPanel9.Controls.Add(Me.TrackBar_Volume_PLAYER2, 2, 0)
        Me.TableLayoutPanel9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel9.Name = "TableLayoutPanel9"
        Me.TableLayoutPanel9.RowCount = 8
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 16!))
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25!))
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 16!))
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25!))
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 16!))
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25!))
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 16!))
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25!))
        Me.TableLayoutPanel9.SetRowSpan(Me.TrackBar_Volume_PLAYER1, 8)
        Me.TableLayoutPanel9.SetRowSpan(Me.TrackBar_Volume_PLAYER2, 8)
        'Label_High_PLAYER1
        Me.Label_High_PLAYER1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label_High_PLAYER1.Name = "Label_High_PLAYER1"
        Me.Label_High_PLAYER1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Knob_High_PLAYER1
        Me.Knob_High_PLAYER1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Knob_High_PLAYER1.MaxValue = 15
        Me.Knob_High_PLAYER1.MinValue = -15
        Me.Knob_High_PLAYER1.Name = "Knob_High_PLAYER1"
        'Label_Mid_PLAYER1
        Me.Label_Mid_PLAYER1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label_Mid_PLAYER1.Name = "Label_Mid_PLAYER1"
        Me.Label_Mid_PLAYER1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Knob_Mid_PLAYER1
        Me.Knob_Mid_PLAYER1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Knob_Mid_PLAYER1.MaxValue = 15
        Me.Knob_Mid_PLAYER1.MinValue = -15
        Me.Knob_Mid_PLAYER1.Name = "Knob_Mid_PLAYER1"
        'Label_Low_PLAYER1
        Me.Label_Low_PLAYER1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label_Low_PLAYER1.Name = "Label_Low_PLAYER1"
        Me.Label_Low_PLAYER1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Knob_Low_PLAYER1
        Me.Knob_Low_PLAYER1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Knob_Low_PLAYER1.MaxValue = 15
        Me.Knob_Low_PLAYER1.MinValue = -15
        Me.Knob_Low_PLAYER1.Name = "Knob_Low_PLAYER1"
        'Label_Filter_PLAYER1
        Me.Label_Filter_PLAYER1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label_Filter_PLAYER1.Name = "Label_Filter_PLAYER1"
        Me.Label_Filter_PLAYER1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Knob_Filter_PLAYER1
        Me.Knob_Filter_PLAYER1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Knob_Filter_PLAYER1.Name = "Knob_Filter_PLAYER1"
        'TrackBar_Volume_PLAYER1
        Me.TrackBar_Volume_PLAYER1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TrackBar_Volume_PLAYER1.Name = "TrackBar_Volume_PLAYER1"
        Me.TrackBar_Volume_PLAYER1.Size = New System.Drawing.Size(40, 300)
        Me.TrackBar_Volume_PLAYER1.Value = 100
        'Label_High_PLAYER2
        Me.Label_High_PLAYER2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label_High_PLAYER2.Name = "Label_High_PLAYER2"
        Me.Label_High_PLAYER2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Knob_High_PLAYER2
        Me.Knob_High_PLAYER2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Knob_High_PLAYER2.MaxValue = 15
        Me.Knob_High_PLAYER2.MinValue = -15
        Me.Knob_High_PLAYER2.Name = "Knob_High_PLAYER2"
        'Label_Mid_PLAYER2
        Me.Label_Mid_PLAYER2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label_Mid_PLAYER2.Name = "Label_Mid_PLAYER2"
        Me.Label_Mid_PLAYER2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Knob_Mid_PLAYER2
        Me.Knob_Mid_PLAYER2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Knob_Mid_PLAYER2.MaxValue = 15
        Me.Knob_Mid_PLAYER2.MinValue = -15
        Me.Knob_Mid_PLAYER2.Name = "Knob_Mid_PLAYER2"
        'Label_Low_PLAYER2
        Me.Label_Low_PLAYER2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label_Low_PLAYER2.Name = "Label_Low_PLAYER2"
        Me.Label_Low_PLAYER2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Knob_Low_PLAYER2
        Me.Knob_Low_PLAYER2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Knob_Low_PLAYER2.MaxValue = 15
        Me.Knob_Low_PLAYER2.MinValue = -15
        Me.Knob_Low_PLAYER2.Name = "Knob_Low_PLAYER2"
        'Label_Filter_PLAYER2
        Me.Label_Filter_PLAYER2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label_Filter_PLAYER2.Name = "Label_Filter_PLAYER2"
        Me.Label_Filter_PLAYER2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Knob_Filter_PLAYER2
        Me.Knob_Filter_PLAYER2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Knob_Filter_PLAYER2.Name = "Knob_Filter_PLAYER2"
        'TrackBar_Volume_PLAYER2
        Me.TrackBar_Volume_PLAYER2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TrackBar_Volume_PLAYER2.Name = "TrackBar_Volume_PLAYER2"
        Me.TrackBar_Volume_PLAYER2.Size = New System.Drawing.Size(40, 300)
        Me.TrackBar_Volume_PLAYER2.Value = 100
        'TableLayoutPanel1
        Me.TableLayoutPanel1.ColumnCount = 4
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 32!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 24!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 32!))
        Me.TableLayoutPanel1.Controls.Add(Me.Button_CrossFade_To_PLAYER1, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.TrackBar_CrossFade, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Button_CrossFade_Reset, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Button_CrossFade_To_PLAYER2, 3, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(256, 36)
        'Button_CrossFade_To_PLAYER1
        Me.Button_CrossFade_To_PLAYER1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button_CrossFade_To_PLAYER1.Name = "Button_CrossFade_To_PLAYER1"
        'TrackBar_CrossFade
        Me.TrackBar_CrossFade.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TrackBar_CrossFade.MaxValue = 100
        Me.TrackBar_CrossFade.MinValue = -100
        Me.TrackBar_CrossFade.Name = "TrackBar_CrossFade"
        Me.TrackBar_CrossFade.Size = New System.Drawing.Size(160, 30)
        'Button_CrossFade_Reset
        Me.Button_CrossFade_Reset.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button_CrossFade_Reset.Name = "Button_CrossFade_Reset"
        'Button_CrossFade_To_PLAYER2
        Me.Button_CrossFade_To_PLAYER2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button_CrossFade_To_PLAYER2.Name = "Button_CrossFade_To_PLAYER2"
        'Panel_Recorder
        Me.Panel_Recorder.Controls.Add(Me.TableLayoutPanel2)
        Me.Panel_Recorder.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel_Recorder.Name = "Panel_Recorder"
        Me.Panel_Recorder.Size = New System.Drawing.Size(256, 330)
        Me.Panel_Recorder.Visible = False
        'TableLayoutPanel2
        Me.TableLayoutPanel2.ColumnCount = 3
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33!))
        Me.TableLayoutPanel2.Controls.Add(Me.Button_Rec, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Button_Stop, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Button_Rec_Settings, 2, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label_RecDuration, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Label_RecSize, 0, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.Label_RecFile, 0, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.Label_Recorder_Waiting, 0, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.Label_ChannelVolume, 0, 5)
        Me.TableLayoutPanel2.Controls.Add(Me.MyKnob_Volume_Recorder, 1, 5)
        Me.TableLayoutPanel2.Controls.Add(Me.Panel_Recorder_VUMeter, 2, 5)
        Me.TableLayoutPanel2.Controls.Add(Me.Panel_Output, 0, 6)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 7
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 34!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 56!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(256, 330)
        Me.TableLayoutPanel2.SetColumnSpan(Me.Label_RecDuration, 3)
        Me.TableLayoutPanel2.SetColumnSpan(Me.Label_RecSize, 3)
        Me.TableLayoutPanel2.SetColumnSpan(Me.Label_RecFile, 3)
        Me.TableLayoutPanel2.SetColumnSpan(Me.Label_Recorder_Waiting, 3)
        Me.TableLayoutPanel2.SetColumnSpan(Me.Panel_Output, 3)
        'Button_Rec
        Me.Button_Rec.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button_Rec.Name = "Rec"
        Me.Button_Rec.Tag = "Rec"
        Me.Button_Rec.Text = "Rec"
        Me.Button_Rec.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        'Button_Stop
        Me.Button_Stop.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button_Stop.Enabled = False
        Me.Button_Stop.Name = "Stop"
        Me.Button_Stop.Text = "Stop"
        Me.Button_Stop.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        'Button_Rec_Settings
        Me.Button_Rec_Settings.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button_Rec_Settings.Name = "Settings"
        Me.Button_Rec_Settings.Text = "Settings"
        Me.Button_Rec_Settings.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        'Label_RecDuration
        Me.Label_RecDuration.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label_RecDuration.Name = "Label_RecDuration"
        Me.Label_RecDuration.Text = "00:00:00"
        'Label_RecSize
        Me.Label_RecSize.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label_RecSize.Name = "Label_RecSize"
        'Label_RecFile
        Me.Label_RecFile.AutoEllipsis = True
        Me.Label_RecFile.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label_RecFile.Name = "Label_RecFile"
        'Label_Recorder_Waiting
        Me.Label_Recorder_Waiting.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label_Recorder_Waiting.Name = "Label_Recorder_Waiting"
        Me.Label_Recorder_Waiting.Visible = False
        'Label_ChannelVolume
        Me.Label_ChannelVolume.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label_ChannelVolume.Name = "Label_ChannelVolume"
        Me.Label_ChannelVolume.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'MyKnob_Volume_Recorder
        Me.MyKnob_Volume_Recorder.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MyKnob_Volume_Recorder.MaxValue = 100
        Me.MyKnob_Volume_Recorder.MinValue = 0
        Me.MyKnob_Volume_Recorder.Name = "MyKnob_Volume_Recorder"
        'Panel_Recorder_VUMeter
        Me.Panel_Recorder_VUMeter.Controls.Add(Me.labelVuMeterLeft)
        Me.Panel_Recorder_VUMeter.Controls.Add(Me.labelVuMeterRight)
        Me.Panel_Recorder_VUMeter.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel_Recorder_VUMeter.Name = "Panel_Recorder_VUMeter"
        'labelVuMeterLeft
        Me.labelVuMeterLeft.Location = New System.Drawing.Point(4, 4)
        Me.labelVuMeterLeft.Name = "labelVuMeterLeft"
        Me.labelVuMeterLeft.Size = New System.Drawing.Size(10, 44)
        'labelVuMeterRight
        Me.labelVuMeterRight.Location = New System.Drawing.Point(18, 4)
        Me.labelVuMeterRight.Name = "labelVuMeterRight"
        Me.labelVuMeterRight.Size = New System.Drawing.Size(10, 44)
        'Panel_Output
        Me.Panel_Output.Controls.Add(Me.CheckBox_DiscardSilence)
        Me.Panel_Output.Controls.Add(Me.ComboBox_OutputCBR)
        Me.Panel_Output.Controls.Add(Me.ComboBox_InputFormats)
        Me.Panel_Output.Controls.Add(Me.ComboBox_InputChannels)
        Me.Panel_Output.Controls.Add(Me.ComboBox_InputDevices)
        Me.Panel_Output.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel_Output.Name = "Panel_Output"
        'ComboBox_InputDevices
        Me.ComboBox_InputDevices.Dock = System.Windows.Forms.DockStyle.Top
        Me.ComboBox_InputDevices.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_InputDevices.Name = "ComboBox_InputDevices"
        Me.ComboBox_InputDevices.Size = New System.Drawing.Size(240, 21)
        'ComboBox_InputChannels
        Me.ComboBox_InputChannels.Dock = System.Windows.Forms.DockStyle.Top
        Me.ComboBox_InputChannels.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_InputChannels.Name = "ComboBox_InputChannels"
        Me.ComboBox_InputChannels.Size = New System.Drawing.Size(240, 21)
        'ComboBox_InputFormats
        Me.ComboBox_InputFormats.Dock = System.Windows.Forms.DockStyle.Top
        Me.ComboBox_InputFormats.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_InputFormats.Name = "ComboBox_InputFormats"
        Me.ComboBox_InputFormats.Size = New System.Drawing.Size(240, 21)
        'ComboBox_OutputCBR
        Me.ComboBox_OutputCBR.Dock = System.Windows.Forms.DockStyle.Top
        Me.ComboBox_OutputCBR.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_OutputCBR.Name = "ComboBox_OutputCBR"
        Me.ComboBox_OutputCBR.Size = New System.Drawing.Size(240, 21)
        'CheckBox_DiscardSilence
        Me.CheckBox_DiscardSilence.Dock = System.Windows.Forms.DockStyle.Top
        Me.CheckBox_DiscardSilence.Name = "CheckBox_DiscardSilence"
        Me.CheckBox_DiscardSilence.Size = New System.Drawing.Size(240, 20)
        'Panel_Video
        Me.Panel_Video.Controls.Add(Me.TableLayoutPanel11)
        Me.Panel_Video.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel_Video.Name = "Panel_Video"
        Me.Panel_Video.Size = New System.Drawing.Size(256, 330)
        Me.Panel_Video.Visible = False
        'TableLayoutPanel11
        Me.TableLayoutPanel11.ColumnCount = 4
        Me.TableLayoutPanel11.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 40!))
        Me.TableLayoutPanel11.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50!))
        Me.TableLayoutPanel11.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50!))
        Me.TableLayoutPanel11.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 40!))
        Me.TableLayoutPanel11.Controls.Add(Me.Label_VideoPosition1_Back, 1, 0)
        Me.TableLayoutPanel11.Controls.Add(Me.Label1, 1, 1)
        Me.TableLayoutPanel11.Controls.Add(Me.TrackBar_Alpha_PLAYER1, 0, 0)
        Me.TableLayoutPanel11.Controls.Add(Me.Label_VideoPosition2_Back, 2, 0)
        Me.TableLayoutPanel11.Controls.Add(Me.Label2, 2, 1)
        Me.TableLayoutPanel11.Controls.Add(Me.TrackBar_Alpha_PLAYER2, 3, 0)
        Me.TableLayoutPanel11.Controls.Add(Me.TrackBar_VideoCrossFade, 0, 2)
        Me.TableLayoutPanel11.Controls.Add(Me.Button_VideoScreen, 0, 3)
        Me.TableLayoutPanel11.Controls.Add(Me.Button_VideoFadeLink, 1, 3)
        Me.TableLayoutPanel11.Controls.Add(Me.Button_VideoOSD, 2, 3)
        Me.TableLayoutPanel11.Controls.Add(Me.checkBoxKeepAspectRatio, 0, 4)
        Me.TableLayoutPanel11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel11.Name = "TableLayoutPanel11"
        Me.TableLayoutPanel11.RowCount = 5
        Me.TableLayoutPanel11.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100!))
        Me.TableLayoutPanel11.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 16!))
        Me.TableLayoutPanel11.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30!))
        Me.TableLayoutPanel11.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28!))
        Me.TableLayoutPanel11.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22!))
        Me.TableLayoutPanel11.Size = New System.Drawing.Size(256, 330)
        Me.TableLayoutPanel11.SetRowSpan(Me.TrackBar_Alpha_PLAYER1, 2)
        Me.TableLayoutPanel11.SetRowSpan(Me.TrackBar_Alpha_PLAYER2, 2)
        Me.TableLayoutPanel11.SetColumnSpan(Me.TrackBar_VideoCrossFade, 4)
        Me.TableLayoutPanel11.SetColumnSpan(Me.checkBoxKeepAspectRatio, 4)
        'Label_VideoPosition1_Back
        Me.Label_VideoPosition1_Back.Controls.Add(Me.Label_VideoPosition1)
        Me.Label_VideoPosition1_Back.BackColor = System.Drawing.Color.Black
        Me.Label_VideoPosition1_Back.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label_VideoPosition1_Back.Name = "Label_VideoPosition1_Back"
        Me.Label_VideoPosition1_Back.Padding = New System.Windows.Forms.Padding(2)
        'Label_VideoPosition1
        Me.Label_VideoPosition1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label_VideoPosition1.Name = "Label_VideoPosition1"
        Me.Label_VideoPosition1.Text = ChrW(171)
        Me.Label_VideoPosition1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        'Label1
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "A"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'TrackBar_Alpha_PLAYER1
        Me.TrackBar_Alpha_PLAYER1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TrackBar_Alpha_PLAYER1.Name = "TrackBar_Alpha_PLAYER1"
        Me.TrackBar_Alpha_PLAYER1.Size = New System.Drawing.Size(40, 200)
        Me.TrackBar_Alpha_PLAYER1.Value = 100
        'Label_VideoPosition2_Back
        Me.Label_VideoPosition2_Back.Controls.Add(Me.Label_VideoPosition2)
        Me.Label_VideoPosition2_Back.BackColor = System.Drawing.Color.Black
        Me.Label_VideoPosition2_Back.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label_VideoPosition2_Back.Name = "Label_VideoPosition2_Back"
        Me.Label_VideoPosition2_Back.Padding = New System.Windows.Forms.Padding(2)
        'Label_VideoPosition2
        Me.Label_VideoPosition2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label_VideoPosition2.Name = "Label_VideoPosition2"
        Me.Label_VideoPosition2.Text = ChrW(187)
        Me.Label_VideoPosition2.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        'Label2
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "B"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'TrackBar_Alpha_PLAYER2
        Me.TrackBar_Alpha_PLAYER2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TrackBar_Alpha_PLAYER2.Name = "TrackBar_Alpha_PLAYER2"
        Me.TrackBar_Alpha_PLAYER2.Size = New System.Drawing.Size(40, 200)
        Me.TrackBar_Alpha_PLAYER2.Value = 100
        'TrackBar_VideoCrossFade
        Me.TrackBar_VideoCrossFade.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TrackBar_VideoCrossFade.MaxValue = 100
        Me.TrackBar_VideoCrossFade.MinValue = -100
        Me.TrackBar_VideoCrossFade.Name = "TrackBar_VideoCrossFade"
        Me.TrackBar_VideoCrossFade.Size = New System.Drawing.Size(250, 26)
        'Button_VideoScreen
        Me.Button_VideoScreen.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button_VideoScreen.Name = "Button_VideoScreen"
        'Button_VideoFadeLink
        Me.Button_VideoFadeLink.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button_VideoFadeLink.Name = "Button_VideoFadeLink"
        'Button_VideoOSD
        Me.Button_VideoOSD.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button_VideoOSD.Name = "Button_VideoOSD"
        Me.Button_VideoOSD.Text = "OSD"
        'checkBoxKeepAspectRatio
        Me.checkBoxKeepAspectRatio.Dock = System.Windows.Forms.DockStyle.Fill
        Me.checkBoxKeepAspectRatio.Name = "checkBoxKeepAspectRatio"
        Me.checkBoxKeepAspectRatio.Text = "Keep aspect ratio"
        'TableLayoutPanel_Center_Buttons
        Me.TableLayoutPanel_Center_Buttons.ColumnCount = 3
        Me.TableLayoutPanel_Center_Buttons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33!))
        Me.TableLayoutPanel_Center_Buttons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33!))
        Me.TableLayoutPanel_Center_Buttons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33!))
        Me.TableLayoutPanel_Center_Buttons.Controls.Add(Me.Button_Center_Player, 0, 0)
        Me.TableLayoutPanel_Center_Buttons.Controls.Add(Me.Button_Center_Recorder, 1, 0)
        Me.TableLayoutPanel_Center_Buttons.Controls.Add(Me.Button_Center_Video, 2, 0)
        Me.TableLayoutPanel_Center_Buttons.Dock = System.Windows.Forms.DockStyle.Top
        Me.TableLayoutPanel_Center_Buttons.Name = "TableLayoutPanel_Center_Buttons"
        Me.TableLayoutPanel_Center_Buttons.RowCount = 1
        Me.TableLayoutPanel_Center_Buttons.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100!))
        Me.TableLayoutPanel_Center_Buttons.Size = New System.Drawing.Size(256, 30)
        'Button_Center_Player
        Me.Button_Center_Player.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button_Center_Player.Name = "Button_Center_Player"
        Me.Button_Center_Player.Tag = "Player"
        'Button_Center_Recorder
        Me.Button_Center_Recorder.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button_Center_Recorder.Name = "Button_Center_Recorder"
        Me.Button_Center_Recorder.Tag = "Recorder"
        'Button_Center_Video
        Me.Button_Center_Video.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button_Center_Video.Name = "Button_Center_Video"
        Me.Button_Center_Video.Tag = "Video"
        'Panel_Beats
        Me.Panel_Beats.Controls.Add(Me.ListBox_Beats_PLAYER1)
        Me.Panel_Beats.Controls.Add(Me.ListBox_Beats_PLAYER2)
        Me.Panel_Beats.Controls.Add(Me.Panel_BeatShow)
        Me.Panel_Beats.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel_Beats.Name = "Panel_Beats"
        Me.Panel_Beats.Size = New System.Drawing.Size(256, 40)
        'Panel_BeatShow
        Me.Panel_BeatShow.Controls.Add(Me.TableLayoutPanel_Beat_Show)
        Me.Panel_BeatShow.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel_BeatShow.Name = "Panel_BeatShow"
        'TableLayoutPanel_Beat_Show
        Me.TableLayoutPanel_Beat_Show.ColumnCount = 4
        Me.TableLayoutPanel_Beat_Show.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25!))
        Me.TableLayoutPanel_Beat_Show.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25!))
        Me.TableLayoutPanel_Beat_Show.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25!))
        Me.TableLayoutPanel_Beat_Show.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25!))
        Me.TableLayoutPanel_Beat_Show.Controls.Add(Me.Label_Beat1_PLAYER1, 0, 0)
        Me.TableLayoutPanel_Beat_Show.Controls.Add(Me.Label_Beat2_PLAYER1, 1, 0)
        Me.TableLayoutPanel_Beat_Show.Controls.Add(Me.Label_Beat3_PLAYER1, 2, 0)
        Me.TableLayoutPanel_Beat_Show.Controls.Add(Me.Label_Beat4_PLAYER1, 3, 0)
        Me.TableLayoutPanel_Beat_Show.Controls.Add(Me.Label_Beat1_PLAYER2, 0, 1)
        Me.TableLayoutPanel_Beat_Show.Controls.Add(Me.Label_Beat2_PLAYER2, 1, 1)
        Me.TableLayoutPanel_Beat_Show.Controls.Add(Me.Label_Beat3_PLAYER2, 2, 1)
        Me.TableLayoutPanel_Beat_Show.Controls.Add(Me.Label_Beat4_PLAYER2, 3, 1)
        Me.TableLayoutPanel_Beat_Show.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel_Beat_Show.Name = "TableLayoutPanel_Beat_Show"
        Me.TableLayoutPanel_Beat_Show.RowCount = 2
        Me.TableLayoutPanel_Beat_Show.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50!))
        Me.TableLayoutPanel_Beat_Show.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50!))
        'Label_Beat1_PLAYER1
        Me.Label_Beat1_PLAYER1.BackColor = System.Drawing.Color.Black
        Me.Label_Beat1_PLAYER1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label_Beat1_PLAYER1.Name = "Label_Beat1_PLAYER1"
        Me.Label_Beat1_PLAYER1.Tag = "_1"
        'Label_Beat2_PLAYER1
        Me.Label_Beat2_PLAYER1.BackColor = System.Drawing.Color.Black
        Me.Label_Beat2_PLAYER1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label_Beat2_PLAYER1.Name = "Label_Beat2_PLAYER1"
        Me.Label_Beat2_PLAYER1.Tag = "_2"
        'Label_Beat3_PLAYER1
        Me.Label_Beat3_PLAYER1.BackColor = System.Drawing.Color.Black
        Me.Label_Beat3_PLAYER1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label_Beat3_PLAYER1.Name = "Label_Beat3_PLAYER1"
        Me.Label_Beat3_PLAYER1.Tag = "_3"
        'Label_Beat4_PLAYER1
        Me.Label_Beat4_PLAYER1.BackColor = System.Drawing.Color.Black
        Me.Label_Beat4_PLAYER1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label_Beat4_PLAYER1.Name = "Label_Beat4_PLAYER1"
        Me.Label_Beat4_PLAYER1.Tag = "_4"
        'Label_Beat1_PLAYER2
        Me.Label_Beat1_PLAYER2.BackColor = System.Drawing.Color.Black
        Me.Label_Beat1_PLAYER2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label_Beat1_PLAYER2.Name = "Label_Beat1_PLAYER2"
        Me.Label_Beat1_PLAYER2.Tag = "_1"
        'Label_Beat2_PLAYER2
        Me.Label_Beat2_PLAYER2.BackColor = System.Drawing.Color.Black
        Me.Label_Beat2_PLAYER2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label_Beat2_PLAYER2.Name = "Label_Beat2_PLAYER2"
        Me.Label_Beat2_PLAYER2.Tag = "_2"
        'Label_Beat3_PLAYER2
        Me.Label_Beat3_PLAYER2.BackColor = System.Drawing.Color.Black
        Me.Label_Beat3_PLAYER2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label_Beat3_PLAYER2.Name = "Label_Beat3_PLAYER2"
        Me.Label_Beat3_PLAYER2.Tag = "_3"
        'Label_Beat4_PLAYER2
        Me.Label_Beat4_PLAYER2.BackColor = System.Drawing.Color.Black
        Me.Label_Beat4_PLAYER2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label_Beat4_PLAYER2.Name = "Label_Beat4_PLAYER2"
        Me.Label_Beat4_PLAYER2.Tag = "_4"
        'ListBox_Beats_PLAYER1
        Me.ListBox_Beats_PLAYER1.Location = New System.Drawing.Point(0, 0)
        Me.ListBox_Beats_PLAYER1.Name = "ListBox_Beats_PLAYER1"
        Me.ListBox_Beats_PLAYER1.Size = New System.Drawing.Size(10, 10)
        Me.ListBox_Beats_PLAYER1.Visible = False
        'ListBox_Beats_PLAYER2
        Me.ListBox_Beats_PLAYER2.Location = New System.Drawing.Point(0, 0)
        Me.ListBox_Beats_PLAYER2.Name = "ListBox_Beats_PLAYER2"
        Me.ListBox_Beats_PLAYER2.Size = New System.Drawing.Size(10, 10)
        Me.ListBox_Beats_PLAYER2.Visible = False
        'Label_ScanningBPM_PLAYER1
        Me.Label_ScanningBPM_PLAYER1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label_ScanningBPM_PLAYER1.Name = "Label_ScanningBPM_PLAYER1"
        Me.Label_ScanningBPM_PLAYER1.Size = New System.Drawing.Size(500, 24)
        Me.Label_ScanningBPM_PLAYER1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label_ScanningBPM_PLAYER1.Visible = False
        'Panel_PLAYER1
        Me.Panel_PLAYER1.Controls.Add(Me.PictureBox_CuePoint1_PLAYER1)
        Me.Panel_PLAYER1.Controls.Add(Me.PictureBox_CuePoint2_PLAYER1)
        Me.Panel_PLAYER1.Controls.Add(Me.PictureBox_CuePoint3_PLAYER1)
        Me.Panel_PLAYER1.Controls.Add(Me.PictureBox_CuePoint4_PLAYER1)
        Me.Panel_PLAYER1.Controls.Add(Me.PictureBox_CuePoint5_PLAYER1)
        Me.Panel_PLAYER1.Controls.Add(Me.PictureBox_CuePoint6_PLAYER1)
        Me.Panel_PLAYER1.Controls.Add(Me.PictureBox_CuePoint7_PLAYER1)
        Me.Panel_PLAYER1.Controls.Add(Me.PictureBox_CuePoint8_PLAYER1)
        Me.Panel_PLAYER1.Controls.Add(Me.Panel_Cue_PLAYER1)
        Me.Panel_PLAYER1.Controls.Add(Me.Panel_Effects_PLAYER1)
        Me.Panel_PLAYER1.Controls.Add(Me.Panel_Loop_PLAYER1)
        Me.Panel_PLAYER1.Controls.Add(Me.TableLayoutPanel5)
        Me.Panel_PLAYER1.Controls.Add(Me.TableLayoutPanel4)
        Me.Panel_PLAYER1.Controls.Add(Me.Panel_Pitch_PLAYER1)
        Me.Panel_PLAYER1.Controls.Add(Me.Panel_VUMeter_PLAYER1)
        Me.Panel_PLAYER1.Controls.Add(Me.PictureBox_FullWave_PLAYER1)
        Me.Panel_PLAYER1.Controls.Add(Me.Panel_ProgressBar_PLAYER1)
        Me.Panel_PLAYER1.Controls.Add(Me.Panel_WavePanel_PLAYER1)
        Me.Panel_PLAYER1.Controls.Add(Me.Panel_Info_PLAYER1)
        Me.Panel_PLAYER1.AllowDrop = True
        Me.Panel_PLAYER1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel_PLAYER1.Name = "Panel_PLAYER1"
        'PictureBox_CuePoint1_PLAYER1
        Me.PictureBox_CuePoint1_PLAYER1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox_CuePoint1_PLAYER1.Name = "PictureBox_CuePoint1_PLAYER1"
        Me.PictureBox_CuePoint1_PLAYER1.Size = New System.Drawing.Size(9, 16)
        Me.PictureBox_CuePoint1_PLAYER1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox_CuePoint1_PLAYER1.Tag = "1"
        Me.PictureBox_CuePoint1_PLAYER1.Visible = False
        'PictureBox_CuePoint2_PLAYER1
        Me.PictureBox_CuePoint2_PLAYER1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox_CuePoint2_PLAYER1.Name = "PictureBox_CuePoint2_PLAYER1"
        Me.PictureBox_CuePoint2_PLAYER1.Size = New System.Drawing.Size(9, 16)
        Me.PictureBox_CuePoint2_PLAYER1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox_CuePoint2_PLAYER1.Tag = "2"
        Me.PictureBox_CuePoint2_PLAYER1.Visible = False
        'PictureBox_CuePoint3_PLAYER1
        Me.PictureBox_CuePoint3_PLAYER1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox_CuePoint3_PLAYER1.Name = "PictureBox_CuePoint3_PLAYER1"
        Me.PictureBox_CuePoint3_PLAYER1.Size = New System.Drawing.Size(9, 16)
        Me.PictureBox_CuePoint3_PLAYER1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox_CuePoint3_PLAYER1.Tag = "3"
        Me.PictureBox_CuePoint3_PLAYER1.Visible = False
        'PictureBox_CuePoint4_PLAYER1
        Me.PictureBox_CuePoint4_PLAYER1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox_CuePoint4_PLAYER1.Name = "PictureBox_CuePoint4_PLAYER1"
        Me.PictureBox_CuePoint4_PLAYER1.Size = New System.Drawing.Size(9, 16)
        Me.PictureBox_CuePoint4_PLAYER1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox_CuePoint4_PLAYER1.Tag = "4"
        Me.PictureBox_CuePoint4_PLAYER1.Visible = False
        'PictureBox_CuePoint5_PLAYER1
        Me.PictureBox_CuePoint5_PLAYER1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox_CuePoint5_PLAYER1.Name = "PictureBox_CuePoint5_PLAYER1"
        Me.PictureBox_CuePoint5_PLAYER1.Size = New System.Drawing.Size(9, 16)
        Me.PictureBox_CuePoint5_PLAYER1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox_CuePoint5_PLAYER1.Tag = "5"
        Me.PictureBox_CuePoint5_PLAYER1.Visible = False
        'PictureBox_CuePoint6_PLAYER1
        Me.PictureBox_CuePoint6_PLAYER1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox_CuePoint6_PLAYER1.Name = "PictureBox_CuePoint6_PLAYER1"
        Me.PictureBox_CuePoint6_PLAYER1.Size = New System.Drawing.Size(9, 16)
        Me.PictureBox_CuePoint6_PLAYER1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox_CuePoint6_PLAYER1.Tag = "6"
        Me.PictureBox_CuePoint6_PLAYER1.Visible = False
        'PictureBox_CuePoint7_PLAYER1
        Me.PictureBox_CuePoint7_PLAYER1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox_CuePoint7_PLAYER1.Name = "PictureBox_CuePoint7_PLAYER1"
        Me.PictureBox_CuePoint7_PLAYER1.Size = New System.Drawing.Size(9, 16)
        Me.PictureBox_CuePoint7_PLAYER1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox_CuePoint7_PLAYER1.Tag = "7"
        Me.PictureBox_CuePoint7_PLAYER1.Visible = False
        'PictureBox_CuePoint8_PLAYER1
        Me.PictureBox_CuePoint8_PLAYER1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox_CuePoint8_PLAYER1.Name = "PictureBox_CuePoint8_PLAYER1"
        Me.PictureBox_CuePoint8_PLAYER1.Size = New System.Drawing.Size(9, 16)
        Me.PictureBox_CuePoint8_PLAYER1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox_CuePoint8_PLAYER1.Tag = "8"
        Me.PictureBox_CuePoint8_PLAYER1.Visible = False
        'Panel_Cue_PLAYER1
        Me.Panel_Cue_PLAYER1.Controls.Add(Me.TableLayoutPanel_Cue_PLAYER1)
        Me.Panel_Cue_PLAYER1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel_Cue_PLAYER1.Name = "Panel_Cue_PLAYER1"
        Me.Panel_Cue_PLAYER1.Size = New System.Drawing.Size(420, 170)
        'TableLayoutPanel_Cue_PLAYER1
        Me.TableLayoutPanel_Cue_PLAYER1.ColumnCount = 4
        Me.TableLayoutPanel_Cue_PLAYER1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25!))
        Me.TableLayoutPanel_Cue_PLAYER1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25!))
        Me.TableLayoutPanel_Cue_PLAYER1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25!))
        Me.TableLayoutPanel_Cue_PLAYER1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25!))
        Me.TableLayoutPanel_Cue_PLAYER1.Controls.Add(Me.Button_Cue1_PLAYER1, 0, 0)
        Me.TableLayoutPanel_Cue_PLAYER1.Controls.Add(Me.Button_Cue2_PLAYER1, 1, 0)
        Me.TableLayoutPanel_Cue_PLAYER1.Controls.Add(Me.Button_Cue3_PLAYER1, 2, 0)
        Me.TableLayoutPanel_Cue_PLAYER1.Controls.Add(Me.Button_Cue4_PLAYER1, 3, 0)
        Me.TableLayoutPanel_Cue_PLAYER1.Controls.Add(Me.Button_Cue5_PLAYER1, 0, 1)
        Me.TableLayoutPanel_Cue_PLAYER1.Controls.Add(Me.Button_Cue6_PLAYER1, 1, 1)
        Me.TableLayoutPanel_Cue_PLAYER1.Controls.Add(Me.Button_Cue7_PLAYER1, 2, 1)
        Me.TableLayoutPanel_Cue_PLAYER1.Controls.Add(Me.Button_Cue8_PLAYER1, 3, 1)
        Me.TableLayoutPanel_Cue_PLAYER1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel_Cue_PLAYER1.Name = "TableLayoutPanel_Cue_PLAYER1"
        Me.TableLayoutPanel_Cue_PLAYER1.RowCount = 2
        Me.TableLayoutPanel_Cue_PLAYER1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50!))
        Me.TableLayoutPanel_Cue_PLAYER1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50!))
        'Button_Cue1_PLAYER1
        Me.Button_Cue1_PLAYER1.BackColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.Button_Cue1_PLAYER1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button_Cue1_PLAYER1.Name = "Button_Cue1_PLAYER1"
        Me.Button_Cue1_PLAYER1.Tag = "1"
        Me.Button_Cue1_PLAYER1.Text = "1"
        'Button_Cue2_PLAYER1
        Me.Button_Cue2_PLAYER1.BackColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.Button_Cue2_PLAYER1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button_Cue2_PLAYER1.Name = "Button_Cue2_PLAYER1"
        Me.Button_Cue2_PLAYER1.Tag = "2"
        Me.Button_Cue2_PLAYER1.Text = "2"
        'Button_Cue3_PLAYER1
        Me.Button_Cue3_PLAYER1.BackColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.Button_Cue3_PLAYER1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button_Cue3_PLAYER1.Name = "Button_Cue3_PLAYER1"
        Me.Button_Cue3_PLAYER1.Tag = "3"
        Me.Button_Cue3_PLAYER1.Text = "3"
        'Button_Cue4_PLAYER1
        Me.Button_Cue4_PLAYER1.BackColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.Button_Cue4_PLAYER1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button_Cue4_PLAYER1.Name = "Button_Cue4_PLAYER1"
        Me.Button_Cue4_PLAYER1.Tag = "4"
        Me.Button_Cue4_PLAYER1.Text = "4"
        'Button_Cue5_PLAYER1
        Me.Button_Cue5_PLAYER1.BackColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.Button_Cue5_PLAYER1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button_Cue5_PLAYER1.Name = "Button_Cue5_PLAYER1"
        Me.Button_Cue5_PLAYER1.Tag = "5"
        Me.Button_Cue5_PLAYER1.Text = "5"
        'Button_Cue6_PLAYER1
        Me.Button_Cue6_PLAYER1.BackColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.Button_Cue6_PLAYER1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button_Cue6_PLAYER1.Name = "Button_Cue6_PLAYER1"
        Me.Button_Cue6_PLAYER1.Tag = "6"
        Me.Button_Cue6_PLAYER1.Text = "6"
        'Button_Cue7_PLAYER1
        Me.Button_Cue7_PLAYER1.BackColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.Button_Cue7_PLAYER1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button_Cue7_PLAYER1.Name = "Button_Cue7_PLAYER1"
        Me.Button_Cue7_PLAYER1.Tag = "7"
        Me.Button_Cue7_PLAYER1.Text = "7"
        'Button_Cue8_PLAYER1
        Me.Button_Cue8_PLAYER1.BackColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.Button_Cue8_PLAYER1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button_Cue8_PLAYER1.Name = "Button_Cue8_PLAYER1"
        Me.Button_Cue8_PLAYER1.Tag = "8"
        Me.Button_Cue8_PLAYER1.Text = "8"
        'Panel_Effects_PLAYER1
        Me.Panel_Effects_PLAYER1.Controls.Add(Me.TableLayoutPanel_Effect_PLAYER1)
        Me.Panel_Effects_PLAYER1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel_Effects_PLAYER1.Name = "Panel_Effects_PLAYER1"
        Me.Panel_Effects_PLAYER1.Size = New System.Drawing.Size(420, 170)
        Me.Panel_Effects_PLAYER1.Visible = False
        'TableLayoutPanel_Effect_PLAYER1
        Me.TableLayoutPanel_Effect_PLAYER1.ColumnCount = 4
        Me.TableLayoutPanel_Effect_PLAYER1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25!))
        Me.TableLayoutPanel_Effect_PLAYER1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25!))
        Me.TableLayoutPanel_Effect_PLAYER1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25!))
        Me.TableLayoutPanel_Effect_PLAYER1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25!))
        Me.TableLayoutPanel_Effect_PLAYER1.Controls.Add(Me.Button_Effect1_PLAYER1, 0, 0)
        Me.TableLayoutPanel_Effect_PLAYER1.Controls.Add(Me.Button_Effect2_PLAYER1, 1, 0)
        Me.TableLayoutPanel_Effect_PLAYER1.Controls.Add(Me.Button_Effect3_PLAYER1, 2, 0)
        Me.TableLayoutPanel_Effect_PLAYER1.Controls.Add(Me.Button_Effect4_PLAYER1, 3, 0)
        Me.TableLayoutPanel_Effect_PLAYER1.Controls.Add(Me.Button_Effect5_PLAYER1, 0, 1)
        Me.TableLayoutPanel_Effect_PLAYER1.Controls.Add(Me.Button_Effect6_PLAYER1, 1, 1)
        Me.TableLayoutPanel_Effect_PLAYER1.Controls.Add(Me.Button_Effect7_PLAYER1, 2, 1)
        Me.TableLayoutPanel_Effect_PLAYER1.Controls.Add(Me.Button_Effect8_PLAYER1, 3, 1)
        Me.TableLayoutPanel_Effect_PLAYER1.Controls.Add(Me.Button_Effect9_PLAYER1, 0, 2)
        Me.TableLayoutPanel_Effect_PLAYER1.Controls.Add(Me.Button_Effect10_PLAYER1, 1, 2)
        Me.TableLayoutPanel_Effect_PLAYER1.Controls.Add(Me.Button_Effect11_PLAYER1, 2, 2)
        Me.TableLayoutPanel_Effect_PLAYER1.Controls.Add(Me.Button_Effect12_PLAYER1, 3, 2)
        Me.TableLayoutPanel_Effect_PLAYER1.Controls.Add(Me.TrackBar_Effect_PLAYER1, 0, 3)
        Me.TableLayoutPanel_Effect_PLAYER1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel_Effect_PLAYER1.Name = "TableLayoutPanel_Effect_PLAYER1"
        Me.TableLayoutPanel_Effect_PLAYER1.RowCount = 4
        Me.TableLayoutPanel_Effect_PLAYER1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25!))
        Me.TableLayoutPanel_Effect_PLAYER1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25!))
        Me.TableLayoutPanel_Effect_PLAYER1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25!))
        Me.TableLayoutPanel_Effect_PLAYER1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25!))
        Me.TableLayoutPanel_Effect_PLAYER1.SetColumnSpan(Me.TrackBar_Effect_PLAYER1, 4)
        'Button_Effect1_PLAYER1
        Me.Button_Effect1_PLAYER1.AccessibleName = "Flanger"
        Me.Button_Effect1_PLAYER1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button_Effect1_PLAYER1.Name = "Button_Effect1_PLAYER1"
        'Button_Effect2_PLAYER1
        Me.Button_Effect2_PLAYER1.AccessibleName = "Echo"
        Me.Button_Effect2_PLAYER1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button_Effect2_PLAYER1.Name = "Button_Effect2_PLAYER1"
        'Button_Effect3_PLAYER1
        Me.Button_Effect3_PLAYER1.AccessibleName = "Distortion"
        Me.Button_Effect3_PLAYER1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button_Effect3_PLAYER1.Name = "Button_Effect3_PLAYER1"
        'Button_Effect4_PLAYER1
        Me.Button_Effect4_PLAYER1.AccessibleName = "Chorus"
        Me.Button_Effect4_PLAYER1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button_Effect4_PLAYER1.Name = "Button_Effect4_PLAYER1"
        'Button_Effect5_PLAYER1
        Me.Button_Effect5_PLAYER1.AccessibleName = "Wah"
        Me.Button_Effect5_PLAYER1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button_Effect5_PLAYER1.Name = "Button_Effect5_PLAYER1"
        'Button_Effect6_PLAYER1
        Me.Button_Effect6_PLAYER1.AccessibleName = "Reverb"
        Me.Button_Effect6_PLAYER1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button_Effect6_PLAYER1.Name = "Button_Effect6_PLAYER1"
        'Button_Effect7_PLAYER1
        Me.Button_Effect7_PLAYER1.AccessibleName = "Gargle"
        Me.Button_Effect7_PLAYER1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button_Effect7_PLAYER1.Name = "Button_Effect7_PLAYER1"
        'Button_Effect8_PLAYER1
        Me.Button_Effect8_PLAYER1.AccessibleName = "Reverse"
        Me.Button_Effect8_PLAYER1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button_Effect8_PLAYER1.Name = "Button_Effect8_PLAYER1"
        'Button_Effect9_PLAYER1
        Me.Button_Effect9_PLAYER1.AccessibleName = "Phaser"
        Me.Button_Effect9_PLAYER1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button_Effect9_PLAYER1.Name = "Button_Effect9_PLAYER1"
        'Button_Effect10_PLAYER1
        Me.Button_Effect10_PLAYER1.AccessibleName = "Vocal"
        Me.Button_Effect10_PLAYER1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button_Effect10_PLAYER1.Name = "Button_Effect10_PLAYER1"
        'Button_Effect11_PLAYER1
        Me.Button_Effect11_PLAYER1.AccessibleName = "Backspin"
        Me.Button_Effect11_PLAYER1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button_Effect11_PLAYER1.Name = "Button_Effect11_PLAYER1"
        'Button_Effect12_PLAYER1
        Me.Button_Effect12_PLAYER1.AccessibleName = "Brake"
        Me.Button_Effect12_PLAYER1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button_Effect12_PLAYER1.Name = "Button_Effect12_PLAYER1"
        'TrackBar_Effect_PLAYER1
        Me.TrackBar_Effect_PLAYER1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TrackBar_Effect_PLAYER1.MaxValue = 100
        Me.TrackBar_Effect_PLAYER1.Name = "TrackBar_Effect_PLAYER1"
        Me.TrackBar_Effect_PLAYER1.Data_Retrieve_Value = "Flanger"
        Me.TrackBar_Effect_PLAYER1.Size = New System.Drawing.Size(400, 24)
        Me.TrackBar_Effect_PLAYER1.Value = 50
        'Panel_Loop_PLAYER1
        Me.Panel_Loop_PLAYER1.Controls.Add(Me.TableLayoutPanel_Loop_PLAYER1)
        Me.Panel_Loop_PLAYER1.Controls.Add(Me.Panel_Loop_InOut_PLAYER1)
        Me.Panel_Loop_PLAYER1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel_Loop_PLAYER1.Name = "Panel_Loop_PLAYER1"
        Me.Panel_Loop_PLAYER1.Size = New System.Drawing.Size(420, 170)
        Me.Panel_Loop_PLAYER1.Visible = False
        'TableLayoutPanel_Loop_PLAYER1
        Me.TableLayoutPanel_Loop_PLAYER1.ColumnCount = 4
        Me.TableLayoutPanel_Loop_PLAYER1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25!))
        Me.TableLayoutPanel_Loop_PLAYER1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25!))
        Me.TableLayoutPanel_Loop_PLAYER1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25!))
        Me.TableLayoutPanel_Loop_PLAYER1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25!))
        Me.TableLayoutPanel_Loop_PLAYER1.Controls.Add(Me.Button_LoopBounce1_PLAYER1, 0, 0)
        Me.TableLayoutPanel_Loop_PLAYER1.Controls.Add(Me.Button_LoopBounce2_PLAYER1, 1, 0)
        Me.TableLayoutPanel_Loop_PLAYER1.Controls.Add(Me.Button_LoopBounce4_PLAYER1, 2, 0)
        Me.TableLayoutPanel_Loop_PLAYER1.Controls.Add(Me.Button_LoopBounce12_PLAYER1, 3, 0)
        Me.TableLayoutPanel_Loop_PLAYER1.Controls.Add(Me.Button_LoopBounce14_PLAYER1, 0, 1)
        Me.TableLayoutPanel_Loop_PLAYER1.Controls.Add(Me.Button_LoopBounce18_PLAYER1, 1, 1)
        Me.TableLayoutPanel_Loop_PLAYER1.Controls.Add(Me.Button_LoopBounce116_PLAYER1, 2, 1)
        Me.TableLayoutPanel_Loop_PLAYER1.Controls.Add(Me.Button_LoopBounce132_PLAYER1, 3, 1)
        Me.TableLayoutPanel_Loop_PLAYER1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel_Loop_PLAYER1.Name = "TableLayoutPanel_Loop_PLAYER1"
        Me.TableLayoutPanel_Loop_PLAYER1.RowCount = 2
        Me.TableLayoutPanel_Loop_PLAYER1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50!))
        Me.TableLayoutPanel_Loop_PLAYER1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50!))
        'Button_LoopBounce1_PLAYER1
        Me.Button_LoopBounce1_PLAYER1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button_LoopBounce1_PLAYER1.Name = "Button_LoopBounce1_PLAYER1"
        Me.Button_LoopBounce1_PLAYER1.Tag = "0"
        Me.Button_LoopBounce1_PLAYER1.Text = "1"
        'Button_LoopBounce2_PLAYER1
        Me.Button_LoopBounce2_PLAYER1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button_LoopBounce2_PLAYER1.Name = "Button_LoopBounce2_PLAYER1"
        Me.Button_LoopBounce2_PLAYER1.Tag = "0"
        Me.Button_LoopBounce2_PLAYER1.Text = "2"
        'Button_LoopBounce4_PLAYER1
        Me.Button_LoopBounce4_PLAYER1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button_LoopBounce4_PLAYER1.Name = "Button_LoopBounce4_PLAYER1"
        Me.Button_LoopBounce4_PLAYER1.Tag = "0"
        Me.Button_LoopBounce4_PLAYER1.Text = "4"
        'Button_LoopBounce12_PLAYER1
        Me.Button_LoopBounce12_PLAYER1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button_LoopBounce12_PLAYER1.Name = "Button_LoopBounce3_PLAYER1"
        Me.Button_LoopBounce12_PLAYER1.Tag = "0"
        Me.Button_LoopBounce12_PLAYER1.Text = "1/2"
        'Button_LoopBounce14_PLAYER1
        Me.Button_LoopBounce14_PLAYER1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button_LoopBounce14_PLAYER1.Name = "Button_LoopBounce5_PLAYER1"
        Me.Button_LoopBounce14_PLAYER1.Tag = "0"
        Me.Button_LoopBounce14_PLAYER1.Text = "1/4"
        'Button_LoopBounce18_PLAYER1
        Me.Button_LoopBounce18_PLAYER1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button_LoopBounce18_PLAYER1.Name = "Button_LoopBounce6_PLAYER1"
        Me.Button_LoopBounce18_PLAYER1.Tag = "0"
        Me.Button_LoopBounce18_PLAYER1.Text = "1/8"
        'Button_LoopBounce116_PLAYER1
        Me.Button_LoopBounce116_PLAYER1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button_LoopBounce116_PLAYER1.Name = "Button_LoopBounce7_PLAYER1"
        Me.Button_LoopBounce116_PLAYER1.Tag = "0"
        Me.Button_LoopBounce116_PLAYER1.Text = "1/16"
        'Button_LoopBounce132_PLAYER1
        Me.Button_LoopBounce132_PLAYER1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button_LoopBounce132_PLAYER1.Name = "Button_LoopBounce8_PLAYER1"
        Me.Button_LoopBounce132_PLAYER1.Tag = "0"
        Me.Button_LoopBounce132_PLAYER1.Text = "1/32"
        'Panel_Loop_InOut_PLAYER1
        Me.Panel_Loop_InOut_PLAYER1.Controls.Add(Me.Button_LoopPlus_PLAYER1)
        Me.Panel_Loop_InOut_PLAYER1.Controls.Add(Me.Button_LoopMinus_PLAYER1)
        Me.Panel_Loop_InOut_PLAYER1.Controls.Add(Me.Button_LoopOnOff_PLAYER1)
        Me.Panel_Loop_InOut_PLAYER1.Controls.Add(Me.Button_LoopOut_PLAYER1)
        Me.Panel_Loop_InOut_PLAYER1.Controls.Add(Me.Button_LoopIn_PLAYER1)
        Me.Panel_Loop_InOut_PLAYER1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel_Loop_InOut_PLAYER1.Name = "Panel_Loop_InOut_PLAYER1"
        Me.Panel_Loop_InOut_PLAYER1.Size = New System.Drawing.Size(420, 30)
        'Button_LoopIn_PLAYER1
        Me.Button_LoopIn_PLAYER1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Button_LoopIn_PLAYER1.Name = "Button_LoopIn_PLAYER1"
        Me.Button_LoopIn_PLAYER1.Size = New System.Drawing.Size(80, 30)
        Me.Button_LoopIn_PLAYER1.Tag = "IN0"
        Me.Button_LoopIn_PLAYER1.Text = "IN"
        'Button_LoopOut_PLAYER1
        Me.Button_LoopOut_PLAYER1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Button_LoopOut_PLAYER1.Name = "Button_LoopOut_PLAYER1"
        Me.Button_LoopOut_PLAYER1.Size = New System.Drawing.Size(80, 30)
        Me.Button_LoopOut_PLAYER1.Tag = "OUT0"
        Me.Button_LoopOut_PLAYER1.Text = "OUT"
        'Button_LoopOnOff_PLAYER1
        Me.Button_LoopOnOff_PLAYER1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Button_LoopOnOff_PLAYER1.Name = "Button_MasterLoop_PLAYER1"
        Me.Button_LoopOnOff_PLAYER1.Size = New System.Drawing.Size(100, 30)
        Me.Button_LoopOnOff_PLAYER1.Text = "LOOP"
        'Button_LoopMinus_PLAYER1
        Me.Button_LoopMinus_PLAYER1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Button_LoopMinus_PLAYER1.Name = "Button_LoopMinus_PLAYER1"
        Me.Button_LoopMinus_PLAYER1.Size = New System.Drawing.Size(50, 30)
        Me.Button_LoopMinus_PLAYER1.Text = "-"
        'Button_LoopPlus_PLAYER1
        Me.Button_LoopPlus_PLAYER1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Button_LoopPlus_PLAYER1.Name = "Button_LoopPlus_PLAYER1"
        Me.Button_LoopPlus_PLAYER1.Size = New System.Drawing.Size(50, 30)
        Me.Button_LoopPlus_PLAYER1.Text = "+"
        'Panel_Info_PLAYER1
        Me.Panel_Info_PLAYER1.Controls.Add(Me.Label_BPM_PLAYER1)
        Me.Panel_Info_PLAYER1.Controls.Add(Me.Label_BPM_Title_PLAYER1)
        Me.Panel_Info_PLAYER1.Controls.Add(Me.Label_Artist_PLAYER1)
        Me.Panel_Info_PLAYER1.Controls.Add(Me.Label_FileTitle_PLAYER1)
        Me.Panel_Info_PLAYER1.Controls.Add(Me.Panel_Time_PLAYER1)
        Me.Panel_Info_PLAYER1.Controls.Add(Me.PictureBox_Cover_PLAYER1)
        Me.Panel_Info_PLAYER1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel_Info_PLAYER1.Name = "Panel_Info_PLAYER1"
        Me.Panel_Info_PLAYER1.Size = New System.Drawing.Size(500, 60)
        'PictureBox_Cover_PLAYER1
        Me.PictureBox_Cover_PLAYER1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox_Cover_PLAYER1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox_Cover_PLAYER1.Dock = System.Windows.Forms.DockStyle.Left
        Me.PictureBox_Cover_PLAYER1.Name = "PictureBox_Cover_PLAYER1"
        Me.PictureBox_Cover_PLAYER1.Size = New System.Drawing.Size(60, 60)
        Me.PictureBox_Cover_PLAYER1.Tag = "PIC1"
        'Panel_Time_PLAYER1
        Me.Panel_Time_PLAYER1.Controls.Add(Me.TableLayoutPanel_Time_PLAYER1)
        Me.Panel_Time_PLAYER1.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel_Time_PLAYER1.Name = "Panel_Time_PLAYER1"
        Me.Panel_Time_PLAYER1.Size = New System.Drawing.Size(170, 60)
        'TableLayoutPanel_Time_PLAYER1
        Me.TableLayoutPanel_Time_PLAYER1.ColumnCount = 2
        Me.TableLayoutPanel_Time_PLAYER1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50!))
        Me.TableLayoutPanel_Time_PLAYER1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50!))
        Me.TableLayoutPanel_Time_PLAYER1.Controls.Add(Me.Label_Elapsed_PLAYER1, 0, 0)
        Me.TableLayoutPanel_Time_PLAYER1.Controls.Add(Me.Label_Remain_PLAYER1, 1, 0)
        Me.TableLayoutPanel_Time_PLAYER1.Controls.Add(Me.Label_ElapsedTime_PLAYER1, 0, 1)
        Me.TableLayoutPanel_Time_PLAYER1.Controls.Add(Me.Label_RemainTime_PLAYER1, 1, 1)
        Me.TableLayoutPanel_Time_PLAYER1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel_Time_PLAYER1.Name = "TableLayoutPanel_Time_PLAYER1"
        Me.TableLayoutPanel_Time_PLAYER1.RowCount = 2
        Me.TableLayoutPanel_Time_PLAYER1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 40!))
        Me.TableLayoutPanel_Time_PLAYER1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 60!))
        'Label_Elapsed_PLAYER1
        Me.Label_Elapsed_PLAYER1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label_Elapsed_PLAYER1.Name = "Label_Elapsed_PLAYER1"
        Me.Label_Elapsed_PLAYER1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        'Label_Remain_PLAYER1
        Me.Label_Remain_PLAYER1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label_Remain_PLAYER1.Name = "Label_Remain_PLAYER1"
        Me.Label_Remain_PLAYER1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        'Label_ElapsedTime_PLAYER1
        Me.Label_ElapsedTime_PLAYER1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label_ElapsedTime_PLAYER1.Name = "Label_ElapsedTime_PLAYER1"
        Me.Label_ElapsedTime_PLAYER1.Text = "00:00.00"
        Me.Label_ElapsedTime_PLAYER1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        'Label_RemainTime_PLAYER1
        Me.Label_RemainTime_PLAYER1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label_RemainTime_PLAYER1.Name = "Label_RemainTime_PLAYER1"
        Me.Label_RemainTime_PLAYER1.Text = "00:00.00"
        Me.Label_RemainTime_PLAYER1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        'Label_FileTitle_PLAYER1
        Me.Label_FileTitle_PLAYER1.AutoEllipsis = True
        Me.Label_FileTitle_PLAYER1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label_FileTitle_PLAYER1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label_FileTitle_PLAYER1.Name = "Label_FileTitle_PLAYER1"
        Me.Label_FileTitle_PLAYER1.Size = New System.Drawing.Size(270, 22)
        'Label_Artist_PLAYER1
        Me.Label_Artist_PLAYER1.AutoEllipsis = True
        Me.Label_Artist_PLAYER1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label_Artist_PLAYER1.Name = "Label_Artist_PLAYER1"
        Me.Label_Artist_PLAYER1.Size = New System.Drawing.Size(270, 18)
        'Label_BPM_Title_PLAYER1
        Me.Label_BPM_Title_PLAYER1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label_BPM_Title_PLAYER1.Name = "Label_BPM_Title_PLAYER1"
        Me.Label_BPM_Title_PLAYER1.Size = New System.Drawing.Size(40, 20)
        Me.Label_BPM_Title_PLAYER1.Text = "BPM"
        'Label_BPM_PLAYER1
        Me.Label_BPM_PLAYER1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label_BPM_PLAYER1.Name = "Label_BPM_PLAYER1"
        Me.Label_BPM_PLAYER1.Size = New System.Drawing.Size(80, 20)
        'Panel_WavePanel_PLAYER1
        Me.Panel_WavePanel_PLAYER1.Controls.Add(Me.PictureBox_ScrollingWave_PLAYER1)
        Me.Panel_WavePanel_PLAYER1.BackColor = System.Drawing.Color.Black
        Me.Panel_WavePanel_PLAYER1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel_WavePanel_PLAYER1.Name = "Panel_WavePanel_PLAYER1"
        Me.Panel_WavePanel_PLAYER1.Size = New System.Drawing.Size(500, 64)
        'PictureBox_ScrollingWave_PLAYER1
        Me.PictureBox_ScrollingWave_PLAYER1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox_ScrollingWave_PLAYER1.Name = "PictureBox_ScrollingWave_PLAYER1"
        Me.PictureBox_ScrollingWave_PLAYER1.Size = New System.Drawing.Size(500, 64)
        'Panel_ProgressBar_PLAYER1
        Me.Panel_ProgressBar_PLAYER1.Controls.Add(Me.Panel_ProgressBarPLAYER1)
        Me.Panel_ProgressBar_PLAYER1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel_ProgressBar_PLAYER1.Name = "Panel_ProgressBar_PLAYER1"
        Me.Panel_ProgressBar_PLAYER1.Size = New System.Drawing.Size(500, 4)
        Me.Panel_ProgressBar_PLAYER1.Visible = False
        'Panel_ProgressBarPLAYER1
        Me.Panel_ProgressBarPLAYER1.BackColor = System.Drawing.Color.DodgerBlue
        Me.Panel_ProgressBarPLAYER1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel_ProgressBarPLAYER1.Name = "Panel_ProgressBarPLAYER1"
        Me.Panel_ProgressBarPLAYER1.Size = New System.Drawing.Size(0, 4)
        'PictureBox_FullWave_PLAYER1
        Me.PictureBox_FullWave_PLAYER1.BackColor = System.Drawing.Color.Black
        Me.PictureBox_FullWave_PLAYER1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PictureBox_FullWave_PLAYER1.Name = "PictureBox_FullWave_PLAYER1"
        Me.PictureBox_FullWave_PLAYER1.Size = New System.Drawing.Size(500, 48)
        Me.PictureBox_FullWave_PLAYER1.Tag = "1"
        'Panel_VUMeter_PLAYER1
        Me.Panel_VUMeter_PLAYER1.Controls.Add(Me.PictureVuMeterLeft_PLAYER1)
        Me.Panel_VUMeter_PLAYER1.Controls.Add(Me.PictureVuMeterRight_PLAYER1)
        Me.Panel_VUMeter_PLAYER1.Controls.Add(Me.Label_VU_Temp_Player1)
        Me.Panel_VUMeter_PLAYER1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel_VUMeter_PLAYER1.Name = "Panel_VUMeter_PLAYER1"
        Me.Panel_VUMeter_PLAYER1.Size = New System.Drawing.Size(22, 200)
        'PictureVuMeterLeft_PLAYER1
        Me.PictureVuMeterLeft_PLAYER1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left, System.Windows.Forms.AnchorStyles)
        Me.PictureVuMeterLeft_PLAYER1.Location = New System.Drawing.Point(2, 4)
        Me.PictureVuMeterLeft_PLAYER1.Name = "PictureVuMeterLeft_PLAYER1"
        Me.PictureVuMeterLeft_PLAYER1.Size = New System.Drawing.Size(8, 190)
        'PictureVuMeterRight_PLAYER1
        Me.PictureVuMeterRight_PLAYER1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left, System.Windows.Forms.AnchorStyles)
        Me.PictureVuMeterRight_PLAYER1.Location = New System.Drawing.Point(12, 4)
        Me.PictureVuMeterRight_PLAYER1.Name = "PictureVuMeterRight_PLAYER1"
        Me.PictureVuMeterRight_PLAYER1.Size = New System.Drawing.Size(8, 190)
        'Label_VU_Temp_Player1
        Me.Label_VU_Temp_Player1.Location = New System.Drawing.Point(0, 0)
        Me.Label_VU_Temp_Player1.Name = "Label_VU_Temp_Player1"
        Me.Label_VU_Temp_Player1.Size = New System.Drawing.Size(4, 4)
        Me.Label_VU_Temp_Player1.Visible = False
        'Panel_Pitch_PLAYER1
        Me.Panel_Pitch_PLAYER1.Controls.Add(Me.TrackBar_Pitch_PLAYER1)
        Me.Panel_Pitch_PLAYER1.Controls.Add(Me.Button_Pitch_Reset_PLAYER1)
        Me.Panel_Pitch_PLAYER1.Controls.Add(Me.Label_PitchValue_PLAYER1)
        Me.Panel_Pitch_PLAYER1.Controls.Add(Me.Button_TempoLock_PLAYER1)
        Me.Panel_Pitch_PLAYER1.Controls.Add(Me.Label_PitchName_PLAYER1)
        Me.Panel_Pitch_PLAYER1.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel_Pitch_PLAYER1.Name = "Panel_Pitch_PLAYER1"
        Me.Panel_Pitch_PLAYER1.Size = New System.Drawing.Size(70, 200)
        'TrackBar_Pitch_PLAYER1
        Me.TrackBar_Pitch_PLAYER1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TrackBar_Pitch_PLAYER1.MaxValue = 800
        Me.TrackBar_Pitch_PLAYER1.MinValue = -800
        Me.TrackBar_Pitch_PLAYER1.Name = "TrackBar_Pitch_PLAYER1"
        Me.TrackBar_Pitch_PLAYER1.Size = New System.Drawing.Size(70, 110)
        'Label_PitchName_PLAYER1
        Me.Label_PitchName_PLAYER1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label_PitchName_PLAYER1.Name = "Label_PitchName_PLAYER1"
        Me.Label_PitchName_PLAYER1.Size = New System.Drawing.Size(70, 16)
        Me.Label_PitchName_PLAYER1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Button_TempoLock_PLAYER1
        Me.Button_TempoLock_PLAYER1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Button_TempoLock_PLAYER1.Name = "Button_TempoLock_PLAYER1"
        Me.Button_TempoLock_PLAYER1.Size = New System.Drawing.Size(70, 26)
        'Label_PitchValue_PLAYER1
        Me.Label_PitchValue_PLAYER1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label_PitchValue_PLAYER1.Name = "Label_PitchValue_PLAYER1"
        Me.Label_PitchValue_PLAYER1.Size = New System.Drawing.Size(70, 16)
        Me.Label_PitchValue_PLAYER1.Text = "Pitch: 0%"
        Me.Label_PitchValue_PLAYER1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Button_Pitch_Reset_PLAYER1
        Me.Button_Pitch_Reset_PLAYER1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Button_Pitch_Reset_PLAYER1.Name = "Button_Pitch_Reset_PLAYER1"
        Me.Button_Pitch_Reset_PLAYER1.Size = New System.Drawing.Size(70, 20)
        'TableLayoutPanel4
        Me.TableLayoutPanel4.ColumnCount = 4
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25!))
        Me.TableLayoutPanel4.Controls.Add(Me.Button_Play_PLAYER1, 0, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.Button_Pause_PLAYER1, 1, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.Button_Sync_PLAYER1, 2, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.Button_Monitor_PLAYER1, 3, 0)
        Me.TableLayoutPanel4.BackColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.TableLayoutPanel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.RowCount = 1
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100!))
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(400, 34)
        'Button_Play_PLAYER1
        Me.Button_Play_PLAYER1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button_Play_PLAYER1.Name = "BUTTON_PLAY_PLAYER1"
        'Button_Pause_PLAYER1
        Me.Button_Pause_PLAYER1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button_Pause_PLAYER1.Name = "BUTTON_STOP_PLAYER1"
        Me.Button_Pause_PLAYER1.Tag = "TAG_STATE_A"
        'Button_Sync_PLAYER1
        Me.Button_Sync_PLAYER1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button_Sync_PLAYER1.Name = "PLAYER1"
        'Button_Monitor_PLAYER1
        Me.Button_Monitor_PLAYER1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button_Monitor_PLAYER1.Name = "Button_Monitor_PLAYER1"
        Me.Button_Monitor_PLAYER1.Text = "Monitor OFF"
        Me.Button_Monitor_PLAYER1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        'TableLayoutPanel5
        Me.TableLayoutPanel5.ColumnCount = 3
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33!))
        Me.TableLayoutPanel5.Controls.Add(Me.Button_PlayerTab1_PLAYER1, 0, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.Button_PlayerTab2_PLAYER1, 1, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.Button_PlayerTab3_PLAYER1, 2, 0)
        Me.TableLayoutPanel5.Dock = System.Windows.Forms.DockStyle.Top
        Me.TableLayoutPanel5.Name = "TableLayoutPanel5"
        Me.TableLayoutPanel5.RowCount = 1
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100!))
        Me.TableLayoutPanel5.Size = New System.Drawing.Size(400, 26)
        'Button_PlayerTab1_PLAYER1
        Me.Button_PlayerTab1_PLAYER1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button_PlayerTab1_PLAYER1.Name = "Button_PlayerTab1_PLAYER1"
        Me.Button_PlayerTab1_PLAYER1.Tag = "1"
        'Button_PlayerTab2_PLAYER1
        Me.Button_PlayerTab2_PLAYER1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button_PlayerTab2_PLAYER1.Name = "Button_PlayerTab2_PLAYER1"
        Me.Button_PlayerTab2_PLAYER1.Tag = "2"
        'Button_PlayerTab3_PLAYER1
        Me.Button_PlayerTab3_PLAYER1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button_PlayerTab3_PLAYER1.Name = "Button_PlayerTab3_PLAYER1"
        Me.Button_PlayerTab3_PLAYER1.Tag = "3"
        'Label_ScanningBPM_PLAYER2
        Me.Label_ScanningBPM_PLAYER2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label_ScanningBPM_PLAYER2.Name = "Label_ScanningBPM_PLAYER2"
        Me.Label_ScanningBPM_PLAYER2.Size = New System.Drawing.Size(500, 24)
        Me.Label_ScanningBPM_PLAYER2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label_ScanningBPM_PLAYER2.Visible = False
        'Panel_PLAYER2
        Me.Panel_PLAYER2.Controls.Add(Me.PictureBox_CuePoint1_PLAYER2)
        Me.Panel_PLAYER2.Controls.Add(Me.PictureBox_CuePoint2_PLAYER2)
        Me.Panel_PLAYER2.Controls.Add(Me.PictureBox_CuePoint3_PLAYER2)
        Me.Panel_PLAYER2.Controls.Add(Me.PictureBox_CuePoint4_PLAYER2)
        Me.Panel_PLAYER2.Controls.Add(Me.PictureBox_CuePoint5_PLAYER2)
        Me.Panel_PLAYER2.Controls.Add(Me.PictureBox_CuePoint6_PLAYER2)
        Me.Panel_PLAYER2.Controls.Add(Me.PictureBox_CuePoint7_PLAYER2)
        Me.Panel_PLAYER2.Controls.Add(Me.PictureBox_CuePoint8_PLAYER2)
        Me.Panel_PLAYER2.Controls.Add(Me.Panel_Cue_PLAYER2)
        Me.Panel_PLAYER2.Controls.Add(Me.Panel_Effects_PLAYER2)
        Me.Panel_PLAYER2.Controls.Add(Me.Panel_Loop_PLAYER2)
        Me.Panel_PLAYER2.Controls.Add(Me.TableLayoutPanel7)
        Me.Panel_PLAYER2.Controls.Add(Me.TableLayoutPanel10)
        Me.Panel_PLAYER2.Controls.Add(Me.Panel_Pitch_PLAYER2)
        Me.Panel_PLAYER2.Controls.Add(Me.Panel_VUMeter_PLAYER2)
        Me.Panel_PLAYER2.Controls.Add(Me.PictureBox_FullWave_PLAYER2)
        Me.Panel_PLAYER2.Controls.Add(Me.Panel_ProgressBar_PLAYER2)
        Me.Panel_PLAYER2.Controls.Add(Me.Panel_WavePanel_PLAYER2)
        Me.Panel_PLAYER2.Controls.Add(Me.Panel_Info_PLAYER2)
        Me.Panel_PLAYER2.AllowDrop = True
        Me.Panel_PLAYER2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel_PLAYER2.Name = "Panel_PLAYER2"
        'PictureBox_CuePoint1_PLAYER2
        Me.PictureBox_CuePoint1_PLAYER2.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox_CuePoint1_PLAYER2.Name = "PictureBox_CuePoint1_PLAYER2"
        Me.PictureBox_CuePoint1_PLAYER2.Size = New System.Drawing.Size(9, 16)
        Me.PictureBox_CuePoint1_PLAYER2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox_CuePoint1_PLAYER2.Tag = "1"
        Me.PictureBox_CuePoint1_PLAYER2.Visible = False
        'PictureBox_CuePoint2_PLAYER2
        Me.PictureBox_CuePoint2_PLAYER2.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox_CuePoint2_PLAYER2.Name = "PictureBox_CuePoint2_PLAYER2"
        Me.PictureBox_CuePoint2_PLAYER2.Size = New System.Drawing.Size(9, 16)
        Me.PictureBox_CuePoint2_PLAYER2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox_CuePoint2_PLAYER2.Tag = "2"
        Me.PictureBox_CuePoint2_PLAYER2.Visible = False
        'PictureBox_CuePoint3_PLAYER2
        Me.PictureBox_CuePoint3_PLAYER2.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox_CuePoint3_PLAYER2.Name = "PictureBox_CuePoint3_PLAYER2"
        Me.PictureBox_CuePoint3_PLAYER2.Size = New System.Drawing.Size(9, 16)
        Me.PictureBox_CuePoint3_PLAYER2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox_CuePoint3_PLAYER2.Tag = "3"
        Me.PictureBox_CuePoint3_PLAYER2.Visible = False
        'PictureBox_CuePoint4_PLAYER2
        Me.PictureBox_CuePoint4_PLAYER2.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox_CuePoint4_PLAYER2.Name = "PictureBox_CuePoint4_PLAYER2"
        Me.PictureBox_CuePoint4_PLAYER2.Size = New System.Drawing.Size(9, 16)
        Me.PictureBox_CuePoint4_PLAYER2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox_CuePoint4_PLAYER2.Tag = "4"
        Me.PictureBox_CuePoint4_PLAYER2.Visible = False
        'PictureBox_CuePoint5_PLAYER2
        Me.PictureBox_CuePoint5_PLAYER2.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox_CuePoint5_PLAYER2.Name = "PictureBox_CuePoint5_PLAYER2"
        Me.PictureBox_CuePoint5_PLAYER2.Size = New System.Drawing.Size(9, 16)
        Me.PictureBox_CuePoint5_PLAYER2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox_CuePoint5_PLAYER2.Tag = "5"
        Me.PictureBox_CuePoint5_PLAYER2.Visible = False
        'PictureBox_CuePoint6_PLAYER2
        Me.PictureBox_CuePoint6_PLAYER2.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox_CuePoint6_PLAYER2.Name = "PictureBox_CuePoint6_PLAYER2"
        Me.PictureBox_CuePoint6_PLAYER2.Size = New System.Drawing.Size(9, 16)
        Me.PictureBox_CuePoint6_PLAYER2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox_CuePoint6_PLAYER2.Tag = "6"
        Me.PictureBox_CuePoint6_PLAYER2.Visible = False
        'PictureBox_CuePoint7_PLAYER2
        Me.PictureBox_CuePoint7_PLAYER2.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox_CuePoint7_PLAYER2.Name = "PictureBox_CuePoint7_PLAYER2"
        Me.PictureBox_CuePoint7_PLAYER2.Size = New System.Drawing.Size(9, 16)
        Me.PictureBox_CuePoint7_PLAYER2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox_CuePoint7_PLAYER2.Tag = "7"
        Me.PictureBox_CuePoint7_PLAYER2.Visible = False
        'PictureBox_CuePoint8_PLAYER2
        Me.PictureBox_CuePoint8_PLAYER2.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox_CuePoint8_PLAYER2.Name = "PictureBox_CuePoint8_PLAYER2"
        Me.PictureBox_CuePoint8_PLAYER2.Size = New System.Drawing.Size(9, 16)
        Me.PictureBox_CuePoint8_PLAYER2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox_CuePoint8_PLAYER2.Tag = "8"
        Me.PictureBox_CuePoint8_PLAYER2.Visible = False
        'Panel_Cue_PLAYER2
        Me.Panel_Cue_PLAYER2.Controls.Add(Me.TableLayoutPanel8)
        Me.Panel_Cue_PLAYER2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel_Cue_PLAYER2.Name = "Panel_Cue_PLAYER2"
        Me.Panel_Cue_PLAYER2.Size = New System.Drawing.Size(420, 170)
        'TableLayoutPanel8
        Me.TableLayoutPanel8.ColumnCount = 4
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25!))
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25!))
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25!))
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25!))
        Me.TableLayoutPanel8.Controls.Add(Me.Button_Cue1_PLAYER2, 0, 0)
        Me.TableLayoutPanel8.Controls.Add(Me.Button_Cue2_PLAYER2, 1, 0)
        Me.TableLayoutPanel8.Controls.Add(Me.Button_Cue3_PLAYER2, 2, 0)
        Me.TableLayoutPanel8.Controls.Add(Me.Button_Cue4_PLAYER2, 3, 0)
        Me.TableLayoutPanel8.Controls.Add(Me.Button_Cue5_PLAYER2, 0, 1)
        Me.TableLayoutPanel8.Controls.Add(Me.Button_Cue6_PLAYER2, 1, 1)
        Me.TableLayoutPanel8.Controls.Add(Me.Button_Cue7_PLAYER2, 2, 1)
        Me.TableLayoutPanel8.Controls.Add(Me.Button_Cue8_PLAYER2, 3, 1)
        Me.TableLayoutPanel8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel8.Name = "TableLayoutPanel8"
        Me.TableLayoutPanel8.RowCount = 2
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50!))
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50!))
        'Button_Cue1_PLAYER2
        Me.Button_Cue1_PLAYER2.BackColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.Button_Cue1_PLAYER2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button_Cue1_PLAYER2.Name = "Button_Cue1_PLAYER2"
        Me.Button_Cue1_PLAYER2.Tag = "1"
        Me.Button_Cue1_PLAYER2.Text = "1"
        'Button_Cue2_PLAYER2
        Me.Button_Cue2_PLAYER2.BackColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.Button_Cue2_PLAYER2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button_Cue2_PLAYER2.Name = "Button_Cue2_PLAYER2"
        Me.Button_Cue2_PLAYER2.Tag = "2"
        Me.Button_Cue2_PLAYER2.Text = "2"
        'Button_Cue3_PLAYER2
        Me.Button_Cue3_PLAYER2.BackColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.Button_Cue3_PLAYER2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button_Cue3_PLAYER2.Name = "Button_Cue3_PLAYER2"
        Me.Button_Cue3_PLAYER2.Tag = "3"
        Me.Button_Cue3_PLAYER2.Text = "3"
        'Button_Cue4_PLAYER2
        Me.Button_Cue4_PLAYER2.BackColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.Button_Cue4_PLAYER2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button_Cue4_PLAYER2.Name = "Button_Cue4_PLAYER2"
        Me.Button_Cue4_PLAYER2.Tag = "4"
        Me.Button_Cue4_PLAYER2.Text = "4"
        'Button_Cue5_PLAYER2
        Me.Button_Cue5_PLAYER2.BackColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.Button_Cue5_PLAYER2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button_Cue5_PLAYER2.Name = "Button_Cue5_PLAYER2"
        Me.Button_Cue5_PLAYER2.Tag = "5"
        Me.Button_Cue5_PLAYER2.Text = "5"
        'Button_Cue6_PLAYER2
        Me.Button_Cue6_PLAYER2.BackColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.Button_Cue6_PLAYER2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button_Cue6_PLAYER2.Name = "Button_Cue6_PLAYER2"
        Me.Button_Cue6_PLAYER2.Tag = "6"
        Me.Button_Cue6_PLAYER2.Text = "6"
        'Button_Cue7_PLAYER2
        Me.Button_Cue7_PLAYER2.BackColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.Button_Cue7_PLAYER2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button_Cue7_PLAYER2.Name = "Button_Cue7_PLAYER2"
        Me.Button_Cue7_PLAYER2.Tag = "7"
        Me.Button_Cue7_PLAYER2.Text = "7"
        'Button_Cue8_PLAYER2
        Me.Button_Cue8_PLAYER2.BackColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.Button_Cue8_PLAYER2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button_Cue8_PLAYER2.Name = "Button_Cue8_PLAYER2"
        Me.Button_Cue8_PLAYER2.Tag = "8"
        Me.Button_Cue8_PLAYER2.Text = "8"
        'Panel_Effects_PLAYER2
        Me.Panel_Effects_PLAYER2.Controls.Add(Me.TableLayoutPanel6)
        Me.Panel_Effects_PLAYER2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel_Effects_PLAYER2.Name = "Panel_Effects_PLAYER2"
        Me.Panel_Effects_PLAYER2.Size = New System.Drawing.Size(420, 170)
        Me.Panel_Effects_PLAYER2.Visible = False
        'TableLayoutPanel6
        Me.TableLayoutPanel6.ColumnCount = 4
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25!))
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25!))
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25!))
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25!))
        Me.TableLayoutPanel6.Controls.Add(Me.Button_Effect1_PLAYER2, 0, 0)
        Me.TableLayoutPanel6.Controls.Add(Me.Button_Effect2_PLAYER2, 1, 0)
        Me.TableLayoutPanel6.Controls.Add(Me.Button_Effect3_PLAYER2, 2, 0)
        Me.TableLayoutPanel6.Controls.Add(Me.Button_Effect4_PLAYER2, 3, 0)
        Me.TableLayoutPanel6.Controls.Add(Me.Button_Effect5_PLAYER2, 0, 1)
        Me.TableLayoutPanel6.Controls.Add(Me.Button_Effect6_PLAYER2, 1, 1)
        Me.TableLayoutPanel6.Controls.Add(Me.Button_Effect7_PLAYER2, 2, 1)
        Me.TableLayoutPanel6.Controls.Add(Me.Button_Effect8_PLAYER2, 3, 1)
        Me.TableLayoutPanel6.Controls.Add(Me.Button_Effect9_PLAYER2, 0, 2)
        Me.TableLayoutPanel6.Controls.Add(Me.Button_Effect10_PLAYER2, 1, 2)
        Me.TableLayoutPanel6.Controls.Add(Me.Button_Effect11_PLAYER2, 2, 2)
        Me.TableLayoutPanel6.Controls.Add(Me.Button_Effect12_PLAYER2, 3, 2)
        Me.TableLayoutPanel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel6.Name = "TableLayoutPanel6"
        Me.TableLayoutPanel6.RowCount = 3
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33!))
        'Button_Effect1_PLAYER2
        Me.Button_Effect1_PLAYER2.AccessibleName = "Flanger"
        Me.Button_Effect1_PLAYER2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button_Effect1_PLAYER2.Name = "Button_Effect1_PLAYER2"
        'Button_Effect2_PLAYER2
        Me.Button_Effect2_PLAYER2.AccessibleName = "Echo"
        Me.Button_Effect2_PLAYER2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button_Effect2_PLAYER2.Name = "Button_Effect2_PLAYER2"
        'Button_Effect3_PLAYER2
        Me.Button_Effect3_PLAYER2.AccessibleName = "Distortion"
        Me.Button_Effect3_PLAYER2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button_Effect3_PLAYER2.Name = "Button_Effect3_PLAYER2"
        'Button_Effect4_PLAYER2
        Me.Button_Effect4_PLAYER2.AccessibleName = "Chorus"
        Me.Button_Effect4_PLAYER2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button_Effect4_PLAYER2.Name = "Button_Effect4_PLAYER2"
        'Button_Effect5_PLAYER2
        Me.Button_Effect5_PLAYER2.AccessibleName = "Wah"
        Me.Button_Effect5_PLAYER2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button_Effect5_PLAYER2.Name = "Button_Effect5_PLAYER2"
        'Button_Effect6_PLAYER2
        Me.Button_Effect6_PLAYER2.AccessibleName = "Reverb"
        Me.Button_Effect6_PLAYER2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button_Effect6_PLAYER2.Name = "Button_Effect6_PLAYER2"
        'Button_Effect7_PLAYER2
        Me.Button_Effect7_PLAYER2.AccessibleName = "Gargle"
        Me.Button_Effect7_PLAYER2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button_Effect7_PLAYER2.Name = "Button_Effect7_PLAYER2"
        'Button_Effect8_PLAYER2
        Me.Button_Effect8_PLAYER2.AccessibleName = "Reverse"
        Me.Button_Effect8_PLAYER2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button_Effect8_PLAYER2.Name = "Button_Effect8_PLAYER2"
        'Button_Effect9_PLAYER2
        Me.Button_Effect9_PLAYER2.AccessibleName = "Phaser"
        Me.Button_Effect9_PLAYER2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button_Effect9_PLAYER2.Name = "Button_Effect9_PLAYER2"
        'Button_Effect10_PLAYER2
        Me.Button_Effect10_PLAYER2.AccessibleName = "Vocal"
        Me.Button_Effect10_PLAYER2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button_Effect10_PLAYER2.Name = "Button_Effect10_PLAYER2"
        'Button_Effect11_PLAYER2
        Me.Button_Effect11_PLAYER2.AccessibleName = "Backspin"
        Me.Button_Effect11_PLAYER2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button_Effect11_PLAYER2.Name = "Button_Effect11_PLAYER2"
        'Button_Effect12_PLAYER2
        Me.Button_Effect12_PLAYER2.AccessibleName = "Brake"
        Me.Button_Effect12_PLAYER2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button_Effect12_PLAYER2.Name = "Button_Effect12_PLAYER2"
        'Panel_Loop_PLAYER2
        Me.Panel_Loop_PLAYER2.Controls.Add(Me.TableLayoutPanel_Loop_PLAYER2)
        Me.Panel_Loop_PLAYER2.Controls.Add(Me.Panel_Loop_InOut_PLAYER2)
        Me.Panel_Loop_PLAYER2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel_Loop_PLAYER2.Name = "Panel_Loop_PLAYER2"
        Me.Panel_Loop_PLAYER2.Size = New System.Drawing.Size(420, 170)
        Me.Panel_Loop_PLAYER2.Visible = False
        'TableLayoutPanel_Loop_PLAYER2
        Me.TableLayoutPanel_Loop_PLAYER2.ColumnCount = 4
        Me.TableLayoutPanel_Loop_PLAYER2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25!))
        Me.TableLayoutPanel_Loop_PLAYER2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25!))
        Me.TableLayoutPanel_Loop_PLAYER2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25!))
        Me.TableLayoutPanel_Loop_PLAYER2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25!))
        Me.TableLayoutPanel_Loop_PLAYER2.Controls.Add(Me.Button_LoopBounce1_PLAYER2, 0, 0)
        Me.TableLayoutPanel_Loop_PLAYER2.Controls.Add(Me.Button_LoopBounce2_PLAYER2, 1, 0)
        Me.TableLayoutPanel_Loop_PLAYER2.Controls.Add(Me.Button_LoopBounce4_PLAYER2, 2, 0)
        Me.TableLayoutPanel_Loop_PLAYER2.Controls.Add(Me.Button_LoopBounce12_PLAYER2, 3, 0)
        Me.TableLayoutPanel_Loop_PLAYER2.Controls.Add(Me.Button_LoopBounce14_PLAYER2, 0, 1)
        Me.TableLayoutPanel_Loop_PLAYER2.Controls.Add(Me.Button_LoopBounce18_PLAYER2, 1, 1)
        Me.TableLayoutPanel_Loop_PLAYER2.Controls.Add(Me.Button_LoopBounce116_PLAYER2, 2, 1)
        Me.TableLayoutPanel_Loop_PLAYER2.Controls.Add(Me.Button_LoopBounce132_PLAYER2, 3, 1)
        Me.TableLayoutPanel_Loop_PLAYER2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel_Loop_PLAYER2.Name = "TableLayoutPanel_Loop_PLAYER2"
        Me.TableLayoutPanel_Loop_PLAYER2.RowCount = 2
        Me.TableLayoutPanel_Loop_PLAYER2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50!))
        Me.TableLayoutPanel_Loop_PLAYER2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50!))
        'Button_LoopBounce1_PLAYER2
        Me.Button_LoopBounce1_PLAYER2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button_LoopBounce1_PLAYER2.Name = "Button_LoopBounce1_PLAYER2"
        Me.Button_LoopBounce1_PLAYER2.Tag = "1"
        Me.Button_LoopBounce1_PLAYER2.Text = "1"
        'Button_LoopBounce2_PLAYER2
        Me.Button_LoopBounce2_PLAYER2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button_LoopBounce2_PLAYER2.Name = "Button_LoopBounce2_PLAYER2"
        Me.Button_LoopBounce2_PLAYER2.Tag = "1"
        Me.Button_LoopBounce2_PLAYER2.Text = "2"
        'Button_LoopBounce4_PLAYER2
        Me.Button_LoopBounce4_PLAYER2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button_LoopBounce4_PLAYER2.Name = "Button_LoopBounce4_PLAYER2"
        Me.Button_LoopBounce4_PLAYER2.Tag = "1"
        Me.Button_LoopBounce4_PLAYER2.Text = "4"
        'Button_LoopBounce12_PLAYER2
        Me.Button_LoopBounce12_PLAYER2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button_LoopBounce12_PLAYER2.Name = "Button_LoopBounce3_PLAYER2"
        Me.Button_LoopBounce12_PLAYER2.Tag = "1"
        Me.Button_LoopBounce12_PLAYER2.Text = "1/2"
        'Button_LoopBounce14_PLAYER2
        Me.Button_LoopBounce14_PLAYER2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button_LoopBounce14_PLAYER2.Name = "Button_LoopBounce5_PLAYER2"
        Me.Button_LoopBounce14_PLAYER2.Tag = "1"
        Me.Button_LoopBounce14_PLAYER2.Text = "1/4"
        'Button_LoopBounce18_PLAYER2
        Me.Button_LoopBounce18_PLAYER2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button_LoopBounce18_PLAYER2.Name = "Button_LoopBounce6_PLAYER2"
        Me.Button_LoopBounce18_PLAYER2.Tag = "1"
        Me.Button_LoopBounce18_PLAYER2.Text = "1/8"
        'Button_LoopBounce116_PLAYER2
        Me.Button_LoopBounce116_PLAYER2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button_LoopBounce116_PLAYER2.Name = "Button_LoopBounce7_PLAYER2"
        Me.Button_LoopBounce116_PLAYER2.Tag = "1"
        Me.Button_LoopBounce116_PLAYER2.Text = "1/16"
        'Button_LoopBounce132_PLAYER2
        Me.Button_LoopBounce132_PLAYER2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button_LoopBounce132_PLAYER2.Name = "Button_LoopBounce8_PLAYER2"
        Me.Button_LoopBounce132_PLAYER2.Tag = "1"
        Me.Button_LoopBounce132_PLAYER2.Text = "1/32"
        'Panel_Loop_InOut_PLAYER2
        Me.Panel_Loop_InOut_PLAYER2.Controls.Add(Me.Button_LoopPlus_PLAYER2)
        Me.Panel_Loop_InOut_PLAYER2.Controls.Add(Me.Button_LoopMinus_PLAYER2)
        Me.Panel_Loop_InOut_PLAYER2.Controls.Add(Me.Button_LoopOnOff_PLAYER2)
        Me.Panel_Loop_InOut_PLAYER2.Controls.Add(Me.Button_LoopOut_PLAYER2)
        Me.Panel_Loop_InOut_PLAYER2.Controls.Add(Me.Button_LoopIn_PLAYER2)
        Me.Panel_Loop_InOut_PLAYER2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel_Loop_InOut_PLAYER2.Name = "Panel_Loop_InOut_PLAYER2"
        Me.Panel_Loop_InOut_PLAYER2.Size = New System.Drawing.Size(420, 30)
        'Button_LoopIn_PLAYER2
        Me.Button_LoopIn_PLAYER2.Dock = System.Windows.Forms.DockStyle.Left
        Me.Button_LoopIn_PLAYER2.Name = "Button_LoopIn_PLAYER2"
        Me.Button_LoopIn_PLAYER2.Size = New System.Drawing.Size(80, 30)
        Me.Button_LoopIn_PLAYER2.Tag = "IN1"
        Me.Button_LoopIn_PLAYER2.Text = "IN"
        'Button_LoopOut_PLAYER2
        Me.Button_LoopOut_PLAYER2.Dock = System.Windows.Forms.DockStyle.Left
        Me.Button_LoopOut_PLAYER2.Name = "Button_LoopOut_PLAYER2"
        Me.Button_LoopOut_PLAYER2.Size = New System.Drawing.Size(80, 30)
        Me.Button_LoopOut_PLAYER2.Tag = "OUT1"
        Me.Button_LoopOut_PLAYER2.Text = "OUT"
        'Button_LoopOnOff_PLAYER2
        Me.Button_LoopOnOff_PLAYER2.Dock = System.Windows.Forms.DockStyle.Left
        Me.Button_LoopOnOff_PLAYER2.Name = "Button_MasterLoop_PLAYER2"
        Me.Button_LoopOnOff_PLAYER2.Size = New System.Drawing.Size(100, 30)
        Me.Button_LoopOnOff_PLAYER2.Text = "LOOP"
        'Button_LoopMinus_PLAYER2
        Me.Button_LoopMinus_PLAYER2.Dock = System.Windows.Forms.DockStyle.Left
        Me.Button_LoopMinus_PLAYER2.Name = "Button_LoopMinus_PLAYER2"
        Me.Button_LoopMinus_PLAYER2.Size = New System.Drawing.Size(50, 30)
        Me.Button_LoopMinus_PLAYER2.Text = "-"
        'Button_LoopPlus_PLAYER2
        Me.Button_LoopPlus_PLAYER2.Dock = System.Windows.Forms.DockStyle.Left
        Me.Button_LoopPlus_PLAYER2.Name = "Button_LoopPlus_PLAYER2"
        Me.Button_LoopPlus_PLAYER2.Size = New System.Drawing.Size(50, 30)
        Me.Button_LoopPlus_PLAYER2.Text = "+"
        'Panel_Info_PLAYER2
        Me.Panel_Info_PLAYER2.Controls.Add(Me.Label_BPM_PLAYER2)
        Me.Panel_Info_PLAYER2.Controls.Add(Me.Label_BPM_Title_PLAYER2)
        Me.Panel_Info_PLAYER2.Controls.Add(Me.Label_Artist_PLAYER2)
        Me.Panel_Info_PLAYER2.Controls.Add(Me.Label_FileTitle_PLAYER2)
        Me.Panel_Info_PLAYER2.Controls.Add(Me.Panel_Time_PLAYER2)
        Me.Panel_Info_PLAYER2.Controls.Add(Me.PictureBox_Cover_PLAYER2)
        Me.Panel_Info_PLAYER2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel_Info_PLAYER2.Name = "Panel_Info_PLAYER2"
        Me.Panel_Info_PLAYER2.Size = New System.Drawing.Size(500, 60)
        'PictureBox_Cover_PLAYER2
        Me.PictureBox_Cover_PLAYER2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox_Cover_PLAYER2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox_Cover_PLAYER2.Dock = System.Windows.Forms.DockStyle.Left
        Me.PictureBox_Cover_PLAYER2.Name = "PictureBox_Cover_PLAYER2"
        Me.PictureBox_Cover_PLAYER2.Size = New System.Drawing.Size(60, 60)
        Me.PictureBox_Cover_PLAYER2.Tag = "PIC2"
        'Panel_Time_PLAYER2
        Me.Panel_Time_PLAYER2.Controls.Add(Me.TableLayoutPanel_Time_PLAYER2)
        Me.Panel_Time_PLAYER2.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel_Time_PLAYER2.Name = "Panel_Time_PLAYER2"
        Me.Panel_Time_PLAYER2.Size = New System.Drawing.Size(170, 60)
        'TableLayoutPanel_Time_PLAYER2
        Me.TableLayoutPanel_Time_PLAYER2.ColumnCount = 2
        Me.TableLayoutPanel_Time_PLAYER2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50!))
        Me.TableLayoutPanel_Time_PLAYER2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50!))
        Me.TableLayoutPanel_Time_PLAYER2.Controls.Add(Me.Label_Elapsed_PLAYER2, 0, 0)
        Me.TableLayoutPanel_Time_PLAYER2.Controls.Add(Me.Label_Remain_PLAYER2, 1, 0)
        Me.TableLayoutPanel_Time_PLAYER2.Controls.Add(Me.Label_ElapsedTime_PLAYER2, 0, 1)
        Me.TableLayoutPanel_Time_PLAYER2.Controls.Add(Me.Label_RemainTime_PLAYER2, 1, 1)
        Me.TableLayoutPanel_Time_PLAYER2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel_Time_PLAYER2.Name = "TableLayoutPanel_Time_PLAYER2"
        Me.TableLayoutPanel_Time_PLAYER2.RowCount = 2
        Me.TableLayoutPanel_Time_PLAYER2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 40!))
        Me.TableLayoutPanel_Time_PLAYER2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 60!))
        'Label_Elapsed_PLAYER2
        Me.Label_Elapsed_PLAYER2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label_Elapsed_PLAYER2.Name = "Label_Elapsed_PLAYER2"
        Me.Label_Elapsed_PLAYER2.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        'Label_Remain_PLAYER2
        Me.Label_Remain_PLAYER2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label_Remain_PLAYER2.Name = "Label_Remain_PLAYER2"
        Me.Label_Remain_PLAYER2.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        'Label_ElapsedTime_PLAYER2
        Me.Label_ElapsedTime_PLAYER2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label_ElapsedTime_PLAYER2.Name = "Label_ElapsedTime_PLAYER2"
        Me.Label_ElapsedTime_PLAYER2.Text = "00:00.00"
        Me.Label_ElapsedTime_PLAYER2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        'Label_RemainTime_PLAYER2
        Me.Label_RemainTime_PLAYER2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label_RemainTime_PLAYER2.Name = "Label_RemainTime_PLAYER2"
        Me.Label_RemainTime_PLAYER2.Text = "00:00.00"
        Me.Label_RemainTime_PLAYER2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        'Label_FileTitle_PLAYER2
        Me.Label_FileTitle_PLAYER2.AutoEllipsis = True
        Me.Label_FileTitle_PLAYER2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label_FileTitle_PLAYER2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label_FileTitle_PLAYER2.Name = "Label_FileTitle_PLAYER2"
        Me.Label_FileTitle_PLAYER2.Size = New System.Drawing.Size(270, 22)
        'Label_Artist_PLAYER2
        Me.Label_Artist_PLAYER2.AutoEllipsis = True
        Me.Label_Artist_PLAYER2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label_Artist_PLAYER2.Name = "Label_Artist_PLAYER2"
        Me.Label_Artist_PLAYER2.Size = New System.Drawing.Size(270, 18)
        'Label_BPM_Title_PLAYER2
        Me.Label_BPM_Title_PLAYER2.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label_BPM_Title_PLAYER2.Name = "Label_BPM_Title_PLAYER2"
        Me.Label_BPM_Title_PLAYER2.Size = New System.Drawing.Size(40, 20)
        Me.Label_BPM_Title_PLAYER2.Text = "BPM"
        'Label_BPM_PLAYER2
        Me.Label_BPM_PLAYER2.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label_BPM_PLAYER2.Name = "Label_BPM_PLAYER2"
        Me.Label_BPM_PLAYER2.Size = New System.Drawing.Size(80, 20)
        'Panel_WavePanel_PLAYER2
        Me.Panel_WavePanel_PLAYER2.Controls.Add(Me.PictureBox_ScrollingWave_PLAYER2)
        Me.Panel_WavePanel_PLAYER2.BackColor = System.Drawing.Color.Black
        Me.Panel_WavePanel_PLAYER2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel_WavePanel_PLAYER2.Name = "Panel_WavePanel_PLAYER2"
        Me.Panel_WavePanel_PLAYER2.Size = New System.Drawing.Size(500, 64)
        'PictureBox_ScrollingWave_PLAYER2
        Me.PictureBox_ScrollingWave_PLAYER2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox_ScrollingWave_PLAYER2.Name = "PictureBox_ScrollingWave_PLAYER2"
        Me.PictureBox_ScrollingWave_PLAYER2.Size = New System.Drawing.Size(500, 64)
        'Panel_ProgressBar_PLAYER2
        Me.Panel_ProgressBar_PLAYER2.Controls.Add(Me.Panel_ProgressBarPLAYER2)
        Me.Panel_ProgressBar_PLAYER2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel_ProgressBar_PLAYER2.Name = "Panel_ProgressBar_PLAYER2"
        Me.Panel_ProgressBar_PLAYER2.Size = New System.Drawing.Size(500, 4)
        Me.Panel_ProgressBar_PLAYER2.Visible = False
        'Panel_ProgressBarPLAYER2
        Me.Panel_ProgressBarPLAYER2.BackColor = System.Drawing.Color.Red
        Me.Panel_ProgressBarPLAYER2.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel_ProgressBarPLAYER2.Name = "Panel_ProgressBarPLAYER2"
        Me.Panel_ProgressBarPLAYER2.Size = New System.Drawing.Size(0, 4)
        'PictureBox_FullWave_PLAYER2
        Me.PictureBox_FullWave_PLAYER2.BackColor = System.Drawing.Color.Black
        Me.PictureBox_FullWave_PLAYER2.Dock = System.Windows.Forms.DockStyle.Top
        Me.PictureBox_FullWave_PLAYER2.Name = "PictureBox_FullWave_PLAYER2"
        Me.PictureBox_FullWave_PLAYER2.Size = New System.Drawing.Size(500, 48)
        Me.PictureBox_FullWave_PLAYER2.Tag = "2"
        'Panel_VUMeter_PLAYER2
        Me.Panel_VUMeter_PLAYER2.Controls.Add(Me.PictureVuMeterLeft_PLAYER2)
        Me.Panel_VUMeter_PLAYER2.Controls.Add(Me.PictureVuMeterRight_PLAYER2)
        Me.Panel_VUMeter_PLAYER2.Controls.Add(Me.Label_VU_Temp_Player2)
        Me.Panel_VUMeter_PLAYER2.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel_VUMeter_PLAYER2.Name = "Panel_VUMeter_PLAYER2"
        Me.Panel_VUMeter_PLAYER2.Size = New System.Drawing.Size(22, 200)
        'PictureVuMeterLeft_PLAYER2
        Me.PictureVuMeterLeft_PLAYER2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left, System.Windows.Forms.AnchorStyles)
        Me.PictureVuMeterLeft_PLAYER2.Location = New System.Drawing.Point(2, 4)
        Me.PictureVuMeterLeft_PLAYER2.Name = "PictureVuMeterLeft_PLAYER2"
        Me.PictureVuMeterLeft_PLAYER2.Size = New System.Drawing.Size(8, 190)
        'PictureVuMeterRight_PLAYER2
        Me.PictureVuMeterRight_PLAYER2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left, System.Windows.Forms.AnchorStyles)
        Me.PictureVuMeterRight_PLAYER2.Location = New System.Drawing.Point(12, 4)
        Me.PictureVuMeterRight_PLAYER2.Name = "PictureVuMeterRight_PLAYER2"
        Me.PictureVuMeterRight_PLAYER2.Size = New System.Drawing.Size(8, 190)
        'Label_VU_Temp_Player2
        Me.Label_VU_Temp_Player2.Location = New System.Drawing.Point(0, 0)
        Me.Label_VU_Temp_Player2.Name = "Label_VU_Temp_Player2"
        Me.Label_VU_Temp_Player2.Size = New System.Drawing.Size(4, 4)
        Me.Label_VU_Temp_Player2.Visible = False
        'Panel_Pitch_PLAYER2
        Me.Panel_Pitch_PLAYER2.Controls.Add(Me.TrackBar_Pitch_PLAYER2)
        Me.Panel_Pitch_PLAYER2.Controls.Add(Me.Button_Pitch_Reset_PLAYER2)
        Me.Panel_Pitch_PLAYER2.Controls.Add(Me.Label_PitchValue_PLAYER2)
        Me.Panel_Pitch_PLAYER2.Controls.Add(Me.Button_TempoLock_PLAYER2)
        Me.Panel_Pitch_PLAYER2.Controls.Add(Me.Label_PitchName_PLAYER2)
        Me.Panel_Pitch_PLAYER2.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel_Pitch_PLAYER2.Name = "Panel_Pitch_PLAYER2"
        Me.Panel_Pitch_PLAYER2.Size = New System.Drawing.Size(70, 200)
        'TrackBar_Pitch_PLAYER2
        Me.TrackBar_Pitch_PLAYER2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TrackBar_Pitch_PLAYER2.MaxValue = 800
        Me.TrackBar_Pitch_PLAYER2.MinValue = -800
        Me.TrackBar_Pitch_PLAYER2.Name = "TrackBar_Pitch_PLAYER2"
        Me.TrackBar_Pitch_PLAYER2.Size = New System.Drawing.Size(70, 110)
        'Label_PitchName_PLAYER2
        Me.Label_PitchName_PLAYER2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label_PitchName_PLAYER2.Name = "Label_PitchName_PLAYER2"
        Me.Label_PitchName_PLAYER2.Size = New System.Drawing.Size(70, 16)
        Me.Label_PitchName_PLAYER2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Button_TempoLock_PLAYER2
        Me.Button_TempoLock_PLAYER2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Button_TempoLock_PLAYER2.Name = "Button_TempoLock_PLAYER2"
        Me.Button_TempoLock_PLAYER2.Size = New System.Drawing.Size(70, 26)
        'Label_PitchValue_PLAYER2
        Me.Label_PitchValue_PLAYER2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label_PitchValue_PLAYER2.Name = "Label_PitchValue_PLAYER2"
        Me.Label_PitchValue_PLAYER2.Size = New System.Drawing.Size(70, 16)
        Me.Label_PitchValue_PLAYER2.Text = "Pitch: 0%"
        Me.Label_PitchValue_PLAYER2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Button_Pitch_Reset_PLAYER2
        Me.Button_Pitch_Reset_PLAYER2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Button_Pitch_Reset_PLAYER2.Name = "Button_Pitch_Reset_PLAYER2"
        Me.Button_Pitch_Reset_PLAYER2.Size = New System.Drawing.Size(70, 20)
        'TableLayoutPanel10
        Me.TableLayoutPanel10.ColumnCount = 4
        Me.TableLayoutPanel10.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25!))
        Me.TableLayoutPanel10.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25!))
        Me.TableLayoutPanel10.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25!))
        Me.TableLayoutPanel10.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25!))
        Me.TableLayoutPanel10.Controls.Add(Me.Button_Play_PLAYER2, 0, 0)
        Me.TableLayoutPanel10.Controls.Add(Me.Button_Pause_PLAYER2, 1, 0)
        Me.TableLayoutPanel10.Controls.Add(Me.Button_Sync_PLAYER2, 2, 0)
        Me.TableLayoutPanel10.Controls.Add(Me.Button_Monitor_PLAYER2, 3, 0)
        Me.TableLayoutPanel10.BackColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.TableLayoutPanel10.Dock = System.Windows.Forms.DockStyle.Top
        Me.TableLayoutPanel10.Name = "TableLayoutPanel10"
        Me.TableLayoutPanel10.RowCount = 1
        Me.TableLayoutPanel10.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100!))
        Me.TableLayoutPanel10.Size = New System.Drawing.Size(400, 34)
        'Button_Play_PLAYER2
        Me.Button_Play_PLAYER2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button_Play_PLAYER2.Name = "BUTTON_PLAY_PLAYER2"
        'Button_Pause_PLAYER2
        Me.Button_Pause_PLAYER2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button_Pause_PLAYER2.Name = "BUTTON_STOP_PLAYER2"
        Me.Button_Pause_PLAYER2.Tag = "TAG_STATE_B"
        'Button_Sync_PLAYER2
        Me.Button_Sync_PLAYER2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button_Sync_PLAYER2.Name = "PLAYER2"
        'Button_Monitor_PLAYER2
        Me.Button_Monitor_PLAYER2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button_Monitor_PLAYER2.Name = "Button_Monitor_PLAYER2"
        Me.Button_Monitor_PLAYER2.Text = "Monitor OFF"
        Me.Button_Monitor_PLAYER2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        'TableLayoutPanel7
        Me.TableLayoutPanel7.ColumnCount = 3
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33!))
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33!))
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33!))
        Me.TableLayoutPanel7.Controls.Add(Me.Button_PlayerTab1_PLAYER2, 0, 0)
        Me.TableLayoutPanel7.Controls.Add(Me.Button_PlayerTab2_PLAYER2, 1, 0)
        Me.TableLayoutPanel7.Controls.Add(Me.Button_PlayerTab3_PLAYER2, 2, 0)
        Me.TableLayoutPanel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.TableLayoutPanel7.Name = "TableLayoutPanel7"
        Me.TableLayoutPanel7.RowCount = 1
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100!))
        Me.TableLayoutPanel7.Size = New System.Drawing.Size(400, 26)
        'Button_PlayerTab1_PLAYER2
        Me.Button_PlayerTab1_PLAYER2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button_PlayerTab1_PLAYER2.Name = "Button_PlayerTab1_PLAYER2"
        Me.Button_PlayerTab1_PLAYER2.Tag = "1"
        'Button_PlayerTab2_PLAYER2
        Me.Button_PlayerTab2_PLAYER2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button_PlayerTab2_PLAYER2.Name = "Button_PlayerTab2_PLAYER2"
        Me.Button_PlayerTab2_PLAYER2.Tag = "2"
        'Button_PlayerTab3_PLAYER2
        Me.Button_PlayerTab3_PLAYER2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button_PlayerTab3_PLAYER2.Name = "Button_PlayerTab3_PLAYER2"
        Me.Button_PlayerTab3_PLAYER2.Tag = "3"
        'Panel_Sep1
        Me.Panel_Sep1.BackColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.Panel_Sep1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel_Sep1.Name = "Panel_Sep1"
        Me.Panel_Sep1.Size = New System.Drawing.Size(1280, 3)
        'TableLayoutPanel_MainTabs
        Me.TableLayoutPanel_MainTabs.ColumnCount = 3
        Me.TableLayoutPanel_MainTabs.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 260!))
        Me.TableLayoutPanel_MainTabs.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100!))
        Me.TableLayoutPanel_MainTabs.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 130!))
        Me.TableLayoutPanel_MainTabs.Controls.Add(Me.TableLayout_TabButtons, 0, 0)
        Me.TableLayoutPanel_MainTabs.Controls.Add(Me.Button_SamplerSetting, 2, 0)
        Me.TableLayoutPanel_MainTabs.Dock = System.Windows.Forms.DockStyle.Top
        Me.TableLayoutPanel_MainTabs.Name = "TableLayoutPanel_MainTabs"
        Me.TableLayoutPanel_MainTabs.RowCount = 1
        Me.TableLayoutPanel_MainTabs.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100!))
        Me.TableLayoutPanel_MainTabs.Size = New System.Drawing.Size(1280, 30)
        'TableLayout_TabButtons
        Me.TableLayout_TabButtons.ColumnCount = 2
        Me.TableLayout_TabButtons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50!))
        Me.TableLayout_TabButtons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50!))
        Me.TableLayout_TabButtons.Controls.Add(Me.Button_Tab1, 0, 0)
        Me.TableLayout_TabButtons.Controls.Add(Me.Button_Tab2, 1, 0)
        Me.TableLayout_TabButtons.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayout_TabButtons.Name = "TableLayout_TabButtons"
        Me.TableLayout_TabButtons.RowCount = 1
        Me.TableLayout_TabButtons.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100!))
        'Button_Tab1
        Me.Button_Tab1.BackColor = System.Drawing.Color.DodgerBlue
        Me.Button_Tab1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button_Tab1.Name = "Button_Tab1"
        Me.Button_Tab1.Tag = "On"
        'Button_Tab2
        Me.Button_Tab2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button_Tab2.Name = "Button_Tab2"
        Me.Button_Tab2.Tag = "Off"
        'Button_SamplerSetting
        Me.Button_SamplerSetting.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button_SamplerSetting.Name = "Button_SamplerSetting"
        'TimerHighRes
        Me.TimerHighRes.Interval = 10
        'Timer_DrawCurrentPos_PLAYER1
        Me.Timer_DrawCurrentPos_PLAYER1.Interval = 50
        'Timer_BlinkPlayButton
        Me.Timer_BlinkPlayButton.Enabled = True
        Me.Timer_BlinkPlayButton.Interval = 500
        'Timer_Time
        Me.Timer_Time.Enabled = True
        Me.Timer_Time.Interval = 1000
        'Timer_StopWatch
        Me.Timer_StopWatch.Interval = 1000
        'Timer_Recorder_Blink
        Me.Timer_Recorder_Blink.Interval = 500
        'Timer_Trial_Stop
        Me.Timer_Trial_Stop.Interval = 60000
        'Timer_DrawCurrentPos_PLAYER2
        Me.Timer_DrawCurrentPos_PLAYER2.Interval = 50
        'ImageList_Small_Playlist
        Me.ImageList_Small_Playlist.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ImageList_Small_Playlist.ImageSize = New System.Drawing.Size(16, 16)
        Me.ImageList_Small_Playlist.TransparentColor = System.Drawing.Color.Transparent
        'MainContextMenuStrip
        Me.MainContextMenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HelpMenu, Me.ContactSupportMenu, Me.GetMoreEvlaRixSoftwareMenu, Me.ToolStripMenuItem1, Me.FeedbackMenu, Me.ToolStripMenuItem2, Me.CheckForUpdatesMenu, Me.AboutMenu})
        Me.MainContextMenuStrip.Name = "MainContextMenuStrip"
        Me.MainContextMenuStrip.Size = New System.Drawing.Size(181, 148)
        'HelpMenu
        Me.HelpMenu.Name = "HelpMenu"
        Me.HelpMenu.Size = New System.Drawing.Size(180, 22)
        Me.HelpMenu.Tag = "Help"
        Me.HelpMenu.Text = "Help"
        'ContactSupportMenu
        Me.ContactSupportMenu.Name = "ContactSupportMenu"
        Me.ContactSupportMenu.Size = New System.Drawing.Size(180, 22)
        Me.ContactSupportMenu.Tag = "Forum"
        Me.ContactSupportMenu.Text = "Contact support"
        'GetMoreEvlaRixSoftwareMenu
        Me.GetMoreEvlaRixSoftwareMenu.Name = "GetMoreEvlaRixSoftwareMenu"
        Me.GetMoreEvlaRixSoftwareMenu.Size = New System.Drawing.Size(180, 22)
        Me.GetMoreEvlaRixSoftwareMenu.Tag = "More"
        Me.GetMoreEvlaRixSoftwareMenu.Text = "More software"
        'ToolStripMenuItem1
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(177, 6)
        'FeedbackMenu
        Me.FeedbackMenu.Name = "FeedbackMenu"
        Me.FeedbackMenu.Size = New System.Drawing.Size(180, 22)
        Me.FeedbackMenu.Tag = "Feedback"
        Me.FeedbackMenu.Text = "Feedback"
        'ToolStripMenuItem2
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(177, 6)
        'CheckForUpdatesMenu
        Me.CheckForUpdatesMenu.Name = "CheckForUpdatesMenu"
        Me.CheckForUpdatesMenu.Size = New System.Drawing.Size(180, 22)
        Me.CheckForUpdatesMenu.Tag = "Update"
        Me.CheckForUpdatesMenu.Text = "Check for updates"
        'AboutMenu
        Me.AboutMenu.Name = "AboutMenu"
        Me.AboutMenu.Size = New System.Drawing.Size(180, 22)
        Me.AboutMenu.Tag = "About"
        Me.AboutMenu.Text = "About"
        'DataSet1
        Me.DataSet1.DataSetName = "DataSet"
        'FrmMain
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(38, Byte), Integer), CType(CType(38, Byte), Integer), CType(CType(38, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1280, 800)
        Me.Controls.Add(Me.Panel_PlayList)
        Me.Controls.Add(Me.Panel_Sampler)
        Me.Controls.Add(Me.TableLayoutPanel_MainTabs)
        Me.Controls.Add(Me.Panel_Sep1)
        Me.Controls.Add(Me.TableLayoutPanel_PLAYERS)
        Me.Controls.Add(Me.Panel_Top)
        Me.ForeColor = System.Drawing.Color.White
        Me.KeyPreview = True
        Me.MinimumSize = New System.Drawing.Size(1024, 700)
        Me.Name = "FrmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FrmMain"
        Me.MainContextMenuStrip.ResumeLayout(False)
        Me.Panel_TopRight.ResumeLayout(False)
        Me.Panel_TopLeft.ResumeLayout(False)
        Me.TableLayoutPanel_Top.ResumeLayout(False)
        Me.Panel_Top.ResumeLayout(False)
        Me.TableLayoutPanel11.ResumeLayout(False)
        Me.Panel_Output.ResumeLayout(False)
        Me.Panel_Recorder_VUMeter.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel9.ResumeLayout(False)
        Me.TableLayoutPanel_Beat_Show.ResumeLayout(False)
        Me.Panel_BeatShow.ResumeLayout(False)
        Me.Panel_Beats.ResumeLayout(False)
        Me.TableLayoutPanel_Center_Buttons.ResumeLayout(False)
        Me.Panel_Video.ResumeLayout(False)
        Me.Panel_Recorder.ResumeLayout(False)
        Me.Panel_Mixer.ResumeLayout(False)
        Me.TableLayoutPanel7.ResumeLayout(False)
        Me.TableLayoutPanel10.ResumeLayout(False)
        Me.Panel_Pitch_PLAYER2.ResumeLayout(False)
        Me.Panel_VUMeter_PLAYER2.ResumeLayout(False)
        Me.Panel_ProgressBarPLAYER2.ResumeLayout(False)
        Me.Panel_ProgressBar_PLAYER2.ResumeLayout(False)
        Me.Panel_WavePanel_PLAYER2.ResumeLayout(False)
        Me.TableLayoutPanel_Time_PLAYER2.ResumeLayout(False)
        Me.Panel_Time_PLAYER2.ResumeLayout(False)
        Me.Panel_Info_PLAYER2.ResumeLayout(False)
        Me.Panel_Loop_InOut_PLAYER2.ResumeLayout(False)
        Me.TableLayoutPanel_Loop_PLAYER2.ResumeLayout(False)
        Me.Panel_Loop_PLAYER2.ResumeLayout(False)
        Me.TableLayoutPanel6.ResumeLayout(False)
        Me.Panel_Effects_PLAYER2.ResumeLayout(False)
        Me.TableLayoutPanel8.ResumeLayout(False)
        Me.Panel_Cue_PLAYER2.ResumeLayout(False)
        Me.Panel_PLAYER2.ResumeLayout(False)
        Me.TableLayoutPanel5.ResumeLayout(False)
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.Panel_Pitch_PLAYER1.ResumeLayout(False)
        Me.Panel_VUMeter_PLAYER1.ResumeLayout(False)
        Me.Panel_ProgressBarPLAYER1.ResumeLayout(False)
        Me.Panel_ProgressBar_PLAYER1.ResumeLayout(False)
        Me.Panel_WavePanel_PLAYER1.ResumeLayout(False)
        Me.TableLayoutPanel_Time_PLAYER1.ResumeLayout(False)
        Me.Panel_Time_PLAYER1.ResumeLayout(False)
        Me.Panel_Info_PLAYER1.ResumeLayout(False)
        Me.Panel_Loop_InOut_PLAYER1.ResumeLayout(False)
        Me.TableLayoutPanel_Loop_PLAYER1.ResumeLayout(False)
        Me.Panel_Loop_PLAYER1.ResumeLayout(False)
        Me.TableLayoutPanel_Effect_PLAYER1.ResumeLayout(False)
        Me.Panel_Effects_PLAYER1.ResumeLayout(False)
        Me.TableLayoutPanel_Cue_PLAYER1.ResumeLayout(False)
        Me.Panel_Cue_PLAYER1.ResumeLayout(False)
        Me.Panel_PLAYER1.ResumeLayout(False)
        Me.Panel_Center.ResumeLayout(False)
        Me.TableLayoutPanel_PLAYERS.ResumeLayout(False)
        Me.Panel_Sep1.ResumeLayout(False)
        Me.TableLayout_TabButtons.ResumeLayout(False)
        Me.TableLayoutPanel_MainTabs.ResumeLayout(False)
        Me.ProgressBarSampler32.ResumeLayout(False)
        Me.ProgressBar_Sampler32.ResumeLayout(False)
        Me.Panel_Sampler32.ResumeLayout(False)
        Me.ProgressBarSampler31.ResumeLayout(False)
        Me.ProgressBar_Sampler31.ResumeLayout(False)
        Me.Panel_Sampler31.ResumeLayout(False)
        Me.ProgressBarSampler30.ResumeLayout(False)
        Me.ProgressBar_Sampler30.ResumeLayout(False)
        Me.Panel_Sampler30.ResumeLayout(False)
        Me.ProgressBarSampler29.ResumeLayout(False)
        Me.ProgressBar_Sampler29.ResumeLayout(False)
        Me.Panel_Sampler29.ResumeLayout(False)
        Me.ProgressBarSampler28.ResumeLayout(False)
        Me.ProgressBar_Sampler28.ResumeLayout(False)
        Me.Panel_Sampler28.ResumeLayout(False)
        Me.ProgressBarSampler27.ResumeLayout(False)
        Me.ProgressBar_Sampler27.ResumeLayout(False)
        Me.Panel_Sampler27.ResumeLayout(False)
        Me.ProgressBarSampler26.ResumeLayout(False)
        Me.ProgressBar_Sampler26.ResumeLayout(False)
        Me.Panel_Sampler26.ResumeLayout(False)
        Me.ProgressBarSampler25.ResumeLayout(False)
        Me.ProgressBar_Sampler25.ResumeLayout(False)
        Me.Panel_Sampler25.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.ProgressBarSampler24.ResumeLayout(False)
        Me.ProgressBar_Sampler24.ResumeLayout(False)
        Me.Panel_Sampler24.ResumeLayout(False)
        Me.ProgressBarSampler23.ResumeLayout(False)
        Me.ProgressBar_Sampler23.ResumeLayout(False)
        Me.Panel_Sampler23.ResumeLayout(False)
        Me.ProgressBarSampler22.ResumeLayout(False)
        Me.ProgressBar_Sampler22.ResumeLayout(False)
        Me.Panel_Sampler22.ResumeLayout(False)
        Me.ProgressBarSampler21.ResumeLayout(False)
        Me.ProgressBar_Sampler21.ResumeLayout(False)
        Me.Panel_Sampler21.ResumeLayout(False)
        Me.ProgressBarSampler20.ResumeLayout(False)
        Me.ProgressBar_Sampler20.ResumeLayout(False)
        Me.Panel_Sampler20.ResumeLayout(False)
        Me.ProgressBarSampler19.ResumeLayout(False)
        Me.ProgressBar_Sampler19.ResumeLayout(False)
        Me.Panel_Sampler19.ResumeLayout(False)
        Me.ProgressBarSampler18.ResumeLayout(False)
        Me.ProgressBar_Sampler18.ResumeLayout(False)
        Me.Panel_Sampler18.ResumeLayout(False)
        Me.ProgressBarSampler17.ResumeLayout(False)
        Me.ProgressBar_Sampler17.ResumeLayout(False)
        Me.Panel_Sampler17.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.ProgressBarSampler16.ResumeLayout(False)
        Me.ProgressBar_Sampler16.ResumeLayout(False)
        Me.Panel_Sampler16.ResumeLayout(False)
        Me.ProgressBarSampler15.ResumeLayout(False)
        Me.ProgressBar_Sampler15.ResumeLayout(False)
        Me.Panel_Sampler15.ResumeLayout(False)
        Me.ProgressBarSampler14.ResumeLayout(False)
        Me.ProgressBar_Sampler14.ResumeLayout(False)
        Me.Panel_Sampler14.ResumeLayout(False)
        Me.ProgressBarSampler13.ResumeLayout(False)
        Me.ProgressBar_Sampler13.ResumeLayout(False)
        Me.Panel_Sampler13.ResumeLayout(False)
        Me.ProgressBarSampler12.ResumeLayout(False)
        Me.ProgressBar_Sampler12.ResumeLayout(False)
        Me.Panel_Sampler12.ResumeLayout(False)
        Me.ProgressBarSampler11.ResumeLayout(False)
        Me.ProgressBar_Sampler11.ResumeLayout(False)
        Me.Panel_Sampler11.ResumeLayout(False)
        Me.ProgressBarSampler10.ResumeLayout(False)
        Me.ProgressBar_Sampler10.ResumeLayout(False)
        Me.Panel_Sampler10.ResumeLayout(False)
        Me.ProgressBarSampler9.ResumeLayout(False)
        Me.ProgressBar_Sampler9.ResumeLayout(False)
        Me.Panel_Sampler9.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.ProgressBarSampler8.ResumeLayout(False)
        Me.ProgressBar_Sampler8.ResumeLayout(False)
        Me.Panel_Sampler8.ResumeLayout(False)
        Me.ProgressBarSampler7.ResumeLayout(False)
        Me.ProgressBar_Sampler7.ResumeLayout(False)
        Me.Panel_Sampler7.ResumeLayout(False)
        Me.ProgressBarSampler6.ResumeLayout(False)
        Me.ProgressBar_Sampler6.ResumeLayout(False)
        Me.Panel_Sampler6.ResumeLayout(False)
        Me.ProgressBarSampler5.ResumeLayout(False)
        Me.ProgressBar_Sampler5.ResumeLayout(False)
        Me.Panel_Sampler5.ResumeLayout(False)
        Me.ProgressBarSampler4.ResumeLayout(False)
        Me.ProgressBar_Sampler4.ResumeLayout(False)
        Me.Panel_Sampler4.ResumeLayout(False)
        Me.ProgressBarSampler3.ResumeLayout(False)
        Me.ProgressBar_Sampler3.ResumeLayout(False)
        Me.Panel_Sampler3.ResumeLayout(False)
        Me.ProgressBarSampler2.ResumeLayout(False)
        Me.ProgressBar_Sampler2.ResumeLayout(False)
        Me.Panel_Sampler2.ResumeLayout(False)
        Me.ProgressBarSampler1.ResumeLayout(False)
        Me.ProgressBar_Sampler1.ResumeLayout(False)
        Me.Panel_Sampler1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.Panel_Sampler.ResumeLayout(False)
        Me.Panel_Playlist_Status.ResumeLayout(False)
        Me.Panel_Playlist_Buttons.ResumeLayout(False)
        Me.Panel_PlayList.ResumeLayout(False)
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub


    Friend WithEvents PictureBox_ScrollingWave_PLAYER1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox_FullWave_PLAYER1 As System.Windows.Forms.PictureBox
    Friend WithEvents Button_Play_PLAYER1 As System.Windows.Forms.Button
    Friend WithEvents Button_Pause_PLAYER1 As System.Windows.Forms.Button
    Friend WithEvents PictureVuMeterLeft_PLAYER1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureVuMeterRight_PLAYER1 As System.Windows.Forms.PictureBox
    Friend WithEvents TimerHighRes As System.Windows.Forms.Timer
    Friend WithEvents Timer_DrawCurrentPos_PLAYER1 As System.Windows.Forms.Timer
    Friend WithEvents Panel_VUMeter_PLAYER1 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox_Cover_PLAYER1 As System.Windows.Forms.PictureBox
    Friend WithEvents TrackBar_Pitch_PLAYER1 As MyTrackBar
    Friend WithEvents Panel_Info_PLAYER1 As System.Windows.Forms.Panel
    Friend WithEvents Label_RemainTime_PLAYER1 As System.Windows.Forms.Label
    Friend WithEvents Label_ElapsedTime_PLAYER1 As System.Windows.Forms.Label
    Friend WithEvents Label_BPM_PLAYER1 As System.Windows.Forms.Label
    Friend WithEvents Label_FileTitle_PLAYER1 As System.Windows.Forms.Label
    Friend WithEvents Panel_PLAYER1 As System.Windows.Forms.Panel
    Friend WithEvents TableLayoutPanel_PLAYERS As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Panel_Top As System.Windows.Forms.Panel
    Friend WithEvents Panel_ProgressBar_PLAYER1 As System.Windows.Forms.Panel
    Friend WithEvents Panel_ProgressBarPLAYER1 As System.Windows.Forms.Panel
    Friend WithEvents Panel_Mixer As System.Windows.Forms.Panel
    Friend WithEvents TrackBar_Volume_PLAYER1 As MyTrackBar
    Friend WithEvents TrackBar_Volume_PLAYER2 As MyTrackBar
    Friend WithEvents Panel_Pitch_PLAYER1 As System.Windows.Forms.Panel
End Class
