Imports System.Management
Imports System.Data.OleDb
Imports System.Drawing.Drawing2D
Imports CircularTrackBar
Imports AudioDjStudio
Imports DJMusicMixer.MainModule
Imports DJMusicMixer.Activate

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

#Region "Form Control Localized Language Text"

    ''' <summary>
    ''' Applies icons, DPI-scaled slider sizes, localized captions and the activation title to the
    ''' main window in a single Try block. If any line throws, every step after it is skipped and
    ''' only the exception message is logged, so an early failure can leave later captions and the
    ''' title unchanged.
    ''' </summary>
    Private Sub SetFormCtrlText()

        ' Every statement below runs inside one Try, in source order. Moving a line earlier or
        ' later changes which controls keep their old image or text when something before it
        ' throws.
        Try
            ' Images are assigned without any check, so each run of this method puts these buttons
            ' back to the pictures named here, whatever they showed before the call.
            Button_Activate.Image = My.Resources.activate
            Button_Settings.Image = My.Resources.setting
            Button_Menu.Image = My.Resources.menu
            ' The recorder's settings, record and stop buttons get their icons here and their
            ' captions near the end of the method, so each button depends on two separate steps.
            Button_Rec_Settings.Image = My.Resources.setting
            Button_Rec.Image = My.Resources.record_rec
            Button_Stop.Image = My.Resources.record_stop

            ' Button_Playlist_Play and the headphone picture box get icons only. The headphone box
            ' gets its Monitor tooltip later in this method.
            Button_Add_Playlist.Image = My.Resources.playlist_add
            Button_Remove_Playlist.Image = My.Resources.playlist_remove
            Button_RemoveAll_Playlist.Image = My.Resources.playlist_removeall
            Button_ViewList_Playlist.Image = My.Resources.playlist_listview
            Button_ViewColumn_Playlist.Image = My.Resources.playlist_columnview
            Button_OpenPlaylist_Playlist.Image = My.Resources.playlist_playlist_open
            Button_SavePlaylist_Playlist.Image = My.Resources.playlist_save
            Button_AutoMixPlaylist.Image = My.Resources.playlist_automix
            Button_Tag_Playlist.Image = My.Resources.tag_editor
            Button_LoadOnDeckA.Image = My.Resources.load_deck_a
            Button_LoadOnDeckB.Image = My.Resources.load_deck_b
            Button_Tab1.Image = My.Resources.tab_playlist
            Button_Tab2.Image = My.Resources.tab_sampler
            Button_Playlist_Play.Image = My.Resources.playlist_play
            PictureBox_Playlist_Headphone.Image = My.Resources.playlist_headphone
            ' The loop button is given the on image here and the RepeatOn tooltip further down, so
            ' after a full run both present the repeat-on form, whatever the button showed before.
            Button_AutoMix_Loop.Image = My.Resources.automix_loop_on

            ' Button_VideoFadeLink shows the active image here, and later in this method it also
            ' gets the Link caption.
            Button_VideoScreen.Image = My.Resources.airplay
            Button_VideoFadeLink.Image = My.Resources.video_fade_link_active
            Button_CrossFade_To_PLAYER1.Image = My.Resources.crossfade_left
            Button_CrossFade_To_PLAYER2.Image = My.Resources.crossfade_right
            ' Only the two crossfade direction buttons switch to a flat style. The reset button
            ' next to them keeps its style and gets a transparent back color instead.
            Button_CrossFade_To_PLAYER1.FlatStyle = FlatStyle.Flat
            Button_CrossFade_To_PLAYER2.FlatStyle = FlatStyle.Flat
            Button_CrossFade_Reset.Image = My.Resources.vol_circle
            ' Button controls accept Color.Transparent as a back color, so the parent's background
            ' shows around the vol_circle image. The two pitch reset buttons below get the same
            ' treatment.
            Button_CrossFade_Reset.BackColor = Color.Transparent
            Button_Pitch_Reset_PLAYER1.Image = My.Resources.vol_circle
            Button_Pitch_Reset_PLAYER2.Image = My.Resources.vol_circle
            Button_Pitch_Reset_PLAYER1.BackColor = Color.Transparent
            Button_Pitch_Reset_PLAYER2.BackColor = Color.Transparent

            ' The monitor buttons reuse the playlist headphone image and, later, the same Monitor
            ' tooltip as the playlist headphone picture box.
            Button_Monitor_PLAYER1.Image = My.Resources.playlist_headphone
            Button_Monitor_PLAYER2.Image = My.Resources.playlist_headphone
            ' Both tempo lock buttons are given the off image on every run, and their tooltip
            ' comes from the Tempo entry further down.
            Button_TempoLock_PLAYER1.Image = My.Resources.pitch_lock_off
            Button_TempoLock_PLAYER2.Image = My.Resources.pitch_lock_off
            Button_Play_PLAYER1.Image = My.Resources.player_play
            Button_Play_PLAYER2.Image = My.Resources.player_play
            Button_Pause_PLAYER1.Image = My.Resources.player_pause
            Button_Pause_PLAYER2.Image = My.Resources.player_pause
            ' The video position labels carry an image, which is why the label scaling call
            ' follows for each of them.
            Label_VideoPosition1.Image = My.Resources.video_thumbnail
            Label_VideoPosition2.Image = My.Resources.video_thumbnail
            ' Each scaling call comes after the image is assigned to the same label, so keep the
            ' two steps in this order.
            AdjustDpiScale.AdjustLabelImageDpiScale(Label_VideoPosition1)
            AdjustDpiScale.AdjustLabelImageDpiScale(Label_VideoPosition2)
            ' Deck covers are set through BackgroundImage, not Image, so the scaling helper used
            ' for them is the background variant rather than the label one.
            PictureBox_Cover_PLAYER1.BackgroundImage = My.Resources.player_a
            PictureBox_Cover_PLAYER2.BackgroundImage = My.Resources.player_b
            ' As with the labels, the background image is assigned before the picture box is
            ' scaled.
            AdjustDpiScale.AdjustPictureBoxDpiScale_BG(PictureBox_Cover_PLAYER1)
            AdjustDpiScale.AdjustPictureBoxDpiScale_BG(PictureBox_Cover_PLAYER2)

            ' All sixteen cue point markers, eight per deck, share the one cue_point image. A
            ' marker added to one deck needs its own line here, and so does its twin on the other
            ' deck.
            PictureBox_CuePoint1_PLAYER1.Image = My.Resources.cue_point
            PictureBox_CuePoint2_PLAYER1.Image = My.Resources.cue_point
            PictureBox_CuePoint3_PLAYER1.Image = My.Resources.cue_point
            PictureBox_CuePoint4_PLAYER1.Image = My.Resources.cue_point
            PictureBox_CuePoint5_PLAYER1.Image = My.Resources.cue_point
            PictureBox_CuePoint6_PLAYER1.Image = My.Resources.cue_point
            PictureBox_CuePoint7_PLAYER1.Image = My.Resources.cue_point
            PictureBox_CuePoint8_PLAYER1.Image = My.Resources.cue_point
            PictureBox_CuePoint1_PLAYER2.Image = My.Resources.cue_point
            PictureBox_CuePoint2_PLAYER2.Image = My.Resources.cue_point
            PictureBox_CuePoint3_PLAYER2.Image = My.Resources.cue_point
            PictureBox_CuePoint4_PLAYER2.Image = My.Resources.cue_point
            PictureBox_CuePoint5_PLAYER2.Image = My.Resources.cue_point
            PictureBox_CuePoint6_PLAYER2.Image = My.Resources.cue_point
            PictureBox_CuePoint7_PLAYER2.Image = My.Resources.cue_point
            PictureBox_CuePoint8_PLAYER2.Image = My.Resources.cue_point

            ' Each of the four sampler slots gets an output button and a trigger mode button, and
            ' both are flat. Every trigger mode button receives the play image regardless of its
            ' previous picture.
            Button_Sampler_FX1.Image = My.Resources.sampler_output
            Button_Sampler_FX2.Image = My.Resources.sampler_output
            Button_Sampler_FX3.Image = My.Resources.sampler_output
            Button_Sampler_FX4.Image = My.Resources.sampler_output
            Button_Sampler_FX1.FlatStyle = FlatStyle.Flat
            Button_Sampler_FX2.FlatStyle = FlatStyle.Flat
            Button_Sampler_FX3.FlatStyle = FlatStyle.Flat
            Button_Sampler_FX4.FlatStyle = FlatStyle.Flat
            Button_Sampler_TriggerMode1.Image = My.Resources.sampler_play
            Button_Sampler_TriggerMode2.Image = My.Resources.sampler_play
            Button_Sampler_TriggerMode3.Image = My.Resources.sampler_play
            Button_Sampler_TriggerMode4.Image = My.Resources.sampler_play
            Button_Sampler_TriggerMode1.FlatStyle = FlatStyle.Flat
            Button_Sampler_TriggerMode2.FlatStyle = FlatStyle.Flat
            Button_Sampler_TriggerMode3.FlatStyle = FlatStyle.Flat
            Button_Sampler_TriggerMode4.FlatStyle = FlatStyle.Flat
            Button_SamplerSetting.Image = My.Resources.setting
            ' Only the first training picture box gets an image in this method.
            PictureBox_Training1.Image = My.Resources.training1

            ' Slider dimensions are base pixel sizes multiplied by MainModule.dpivalue. For
            ' example, at a dpivalue of 2 the pitch slider becomes 60 by 20 and its high and low
            ' widths become 10.
            TrackBar_Pitch_PLAYER1.SliderSize = New Size(30 * MainModule.dpivalue, 10 * MainModule.dpivalue)
            TrackBar_Pitch_PLAYER1.SliderWidthHigh = 5 * MainModule.dpivalue
            TrackBar_Pitch_PLAYER1.SliderWidthLow = 5 * MainModule.dpivalue
            ' Deck B repeats deck A's numbers exactly, so both pitch sliders end up the same size
            ' at any dpivalue.
            TrackBar_Pitch_PLAYER2.SliderSize = New Size(30 * MainModule.dpivalue, 10 * MainModule.dpivalue)
            TrackBar_Pitch_PLAYER2.SliderWidthHigh = 5 * MainModule.dpivalue
            TrackBar_Pitch_PLAYER2.SliderWidthLow = 5 * MainModule.dpivalue
            ' Volume and alpha sliders use a slightly larger base than pitch: 31 by 10 with widths
            ' of 6.
            TrackBar_Volume_PLAYER1.SliderSize = New Size(31 * MainModule.dpivalue, 10 * MainModule.dpivalue)
            ' The volume and alpha sliders for both decks share one set of numbers, so all four
            ' thumbs match at any dpivalue.
            TrackBar_Volume_PLAYER1.SliderWidthHigh = 6 * MainModule.dpivalue
            TrackBar_Volume_PLAYER1.SliderWidthLow = 6 * MainModule.dpivalue
            TrackBar_Volume_PLAYER2.SliderSize = New Size(31 * MainModule.dpivalue, 10 * MainModule.dpivalue)
            TrackBar_Volume_PLAYER2.SliderWidthHigh = 6 * MainModule.dpivalue
            TrackBar_Volume_PLAYER2.SliderWidthLow = 6 * MainModule.dpivalue
            TrackBar_Alpha_PLAYER1.SliderSize = New Size(31 * MainModule.dpivalue, 10 * MainModule.dpivalue)
            TrackBar_Alpha_PLAYER1.SliderWidthHigh = 6 * MainModule.dpivalue
            TrackBar_Alpha_PLAYER1.SliderWidthLow = 6 * MainModule.dpivalue
            TrackBar_Alpha_PLAYER2.SliderSize = New Size(31 * MainModule.dpivalue, 10 * MainModule.dpivalue)
            TrackBar_Alpha_PLAYER2.SliderWidthHigh = 6 * MainModule.dpivalue
            TrackBar_Alpha_PLAYER2.SliderWidthLow = 6 * MainModule.dpivalue
            ' The two crossfaders swap the base to 10 by 30 with widths of 8, so their thumb is
            ' narrow and tall rather than wide and flat.
            TrackBar_VideoCrossFade.SliderSize = New Size(10 * MainModule.dpivalue, 30 * MainModule.dpivalue)
            TrackBar_VideoCrossFade.SliderWidthHigh = 8 * MainModule.dpivalue
            TrackBar_VideoCrossFade.SliderWidthLow = 8 * MainModule.dpivalue
            ' Both crossfaders use identical values, so their thumbs stay the same size whenever
            ' dpivalue changes.
            TrackBar_CrossFade.SliderSize = New Size(10 * MainModule.dpivalue, 30 * MainModule.dpivalue)
            TrackBar_CrossFade.SliderWidthHigh = 8 * MainModule.dpivalue
            TrackBar_CrossFade.SliderWidthLow = 8 * MainModule.dpivalue

            'Get Form Control Language Text
            ToolTip_Main.SetToolTip(Button_TempoLock_PLAYER1, My.Resources.GlobalString.FrmMain_FrmMain_Load_Tempo)
            ToolTip_Main.SetToolTip(Button_TempoLock_PLAYER2, My.Resources.GlobalString.FrmMain_FrmMain_Load_Tempo)
            ToolTip_Main.SetToolTip(Button_AutoMix_Loop, My.Resources.GlobalString.FrmMain_Button_AutoMix_Loop_Click_RepeatOn)
            ' The activate caption is set whatever App_IsActivated holds. Only the window title
            ' further down depends on activation status.
            Button_Activate.Text = My.Resources.GlobalString.FrmMain_FrmMain_Load_Activate
            ' The help menu entries get captions only. Their images and click handling are not
            ' touched here.
            HelpMenu.Text = My.Resources.GlobalString.FrmMain_SetFormCtrlText_Help
            FeedbackMenu.Text = My.Resources.GlobalString.FrmMain_SetFormCtrlText_Feedback
            ContactSupportMenu.Text = My.Resources.GlobalString.FrmMain_SetFormCtrlText_ContactSupport
            GetMoreEvlaRixSoftwareMenu.Text = My.Resources.GlobalString.FrmMain_SetFormCtrlText_GetMoreEvlaRixSoftware
            CheckForUpdatesMenu.Text = My.Resources.GlobalString.FrmMain_SetFormCtrlText_CheckForUpdates
            AboutMenu.Text = My.Resources.GlobalString.FrmMain_FrmMain_Load_About

            ' Player index 0 is deck A and index 1 is deck B. The drag hint replaces the title
            ' only while the deck holds no sound, so a loaded song's title is never overwritten
            ' here.
            If DJStudio.GetPlayerStatus(0) = enumPlayerStatus.SOUND_NONE Then
                Label_FileTitle_PLAYER1.Text = My.Resources.GlobalString.FrmMain_SetFormCtrlText_DragASongOnThisDeckToLoadIt
            End If
            ' Each deck is tested on its own, so one deck can show the drag hint while the other
            ' keeps a loaded title.
            If DJStudio.GetPlayerStatus(1) = enumPlayerStatus.SOUND_NONE Then
                Label_FileTitle_PLAYER2.Text = My.Resources.GlobalString.FrmMain_SetFormCtrlText_DragASongOnThisDeckToLoadIt
            End If

            ' Elapsed and Remain are fixed captions. This method writes no time values into any
            ' label.
            Label_Elapsed_PLAYER1.Text = My.Resources.GlobalString.FrmMain_SetFormCtrlText_Elapsed
            Label_Elapsed_PLAYER2.Text = My.Resources.GlobalString.FrmMain_SetFormCtrlText_Elapsed
            Label_Remain_PLAYER1.Text = My.Resources.GlobalString.FrmMain_SetFormCtrlText_Remain
            Label_Remain_PLAYER2.Text = My.Resources.GlobalString.FrmMain_SetFormCtrlText_Remain

            ' Button_ViewList_Playlist gets the View caption, while Button_ViewColumn_Playlist
            ' below gets the Column caption.
            Button_Add_Playlist.Text = My.Resources.GlobalString.FrmMain_SetFormCtrlText_Add
            Button_Remove_Playlist.Text = My.Resources.GlobalString.FrmMain_SetFormCtrlText_Remove
            Button_RemoveAll_Playlist.Text = My.Resources.GlobalString.FrmMain_SetFormCtrlText_RemoveAll
            Button_ViewList_Playlist.Text = My.Resources.GlobalString.FrmMain_SetFormCtrlText_View

            Button_Menu.Text = My.Resources.GlobalString.FrmMain_SetFormCtrlText_Menu
            Button_Settings.Text = My.Resources.GlobalString.FrmMain_SetFormCtrlText_Settings
            Button_Tools.Text = My.Resources.GlobalString.FrmMain_SetFormCtrlText_Tools
            ' The recorder settings button shares the Settings entry with the main settings button
            ' and the sampler settings button, so a change to that entry's text changes all three.
            Button_Rec_Settings.Text = My.Resources.GlobalString.FrmMain_SetFormCtrlText_Settings
            Button_AutoMixPlaylist.Text = My.Resources.GlobalString.FrmMain_SetFormCtrlText_AutomixPlaylist
            Button_ViewColumn_Playlist.Text = My.Resources.GlobalString.FrmMain_SetFormCtrlText_Column
            Button_OpenPlaylist_Playlist.Text = My.Resources.GlobalString.FrmMain_SetFormCtrlText_Playlist2
            ' The save caption comes from the FrmTag_ButtonPicture_Click_Save entry, so editing
            ' that entry's text changes this button's caption as well.
            Button_SavePlaylist_Playlist.Text = My.Resources.GlobalString.FrmTag_ButtonPicture_Click_Save

            ' The check only tests for more than zero columns, but indexes 0 to 17 are all
            ' written. Once any column exists, all eighteen must exist. A shorter list throws at
            ' the first missing index, and the Catch then skips everything below.
            If PlaylistView.Columns.Count > 0 Then
                ' Captions are matched to columns purely by position. If the playlist columns are
                ' reordered, these assignments must be reordered too, or headers get the wrong
                ' captions.
                PlaylistView.Columns.Item(0).Text = My.Resources.GlobalString.PlayList_Title
                PlaylistView.Columns.Item(1).Text = My.Resources.GlobalString.PlayList_Artist
                PlaylistView.Columns.Item(2).Text = My.Resources.GlobalString.PlayList_Album
                ' Columns(3) goes through the default Item property, so it performs the same
                ' lookup as the Columns.Item form used for the first three columns.
                PlaylistView.Columns(3).Text = My.Resources.GlobalString.PlayList_Composer
                PlaylistView.Columns(4).Text = My.Resources.GlobalString.PlayList_Comment
                PlaylistView.Columns(5).Text = My.Resources.GlobalString.PlayList_Genre
                PlaylistView.Columns(6).Text = My.Resources.GlobalString.PlayList_Length
                PlaylistView.Columns(7).Text = My.Resources.GlobalString.PlayList_Year
                PlaylistView.Columns(8).Text = My.Resources.GlobalString.PlayList_Track
                PlaylistView.Columns(9).Text = My.Resources.GlobalString.PlayList_Drive
                PlaylistView.Columns(10).Text = My.Resources.GlobalString.PlayList_FilePath
                PlaylistView.Columns(11).Text = My.Resources.GlobalString.PlayList_FileName
                PlaylistView.Columns(12).Text = My.Resources.GlobalString.PlayList_FileType
                PlaylistView.Columns(13).Text = My.Resources.GlobalString.PlayList_FileSize
                PlaylistView.Columns(14).Text = My.Resources.GlobalString.PlayList_FileDate
                PlaylistView.Columns(15).Text = My.Resources.GlobalString.PlayList_Exists
                PlaylistView.Columns(16).Text = My.Resources.GlobalString.PlayList_Type
                ' LoadedOn is the last of the eighteen headers. A further column would keep
                ' whatever text it already has unless a line is added here.
                PlaylistView.Columns(17).Text = My.Resources.GlobalString.PlayList_LoadedOn
                ' The column menu and the item and time totals are refreshed only inside this
                ' branch, so they are not rebuilt while the list has no columns.
                PlayListView_SetupColumnMenu()
                PlayListView_ShowTotalItems()
                PlayListView_ShowTotalTimes()
            End If

            ' Only the scanning caption is set here. Whether the label is visible is not changed
            ' by this method.
            Label_ScanningBPM_PLAYER1.Text = My.Resources.GlobalString.FrmMain_SetFormCtrlText_ScanningBPM
            Label_ScanningBPM_PLAYER2.Text = My.Resources.GlobalString.FrmMain_SetFormCtrlText_ScanningBPM
            Button_Sync_PLAYER1.Text = My.Resources.GlobalString.FrmMain_SetFormCtrlText_Sync
            Button_Sync_PLAYER2.Text = My.Resources.GlobalString.FrmMain_SetFormCtrlText_Sync

            ' The three center buttons get the Video, Mixer and Recorder captions, with
            ' Button_Center_Player reading the Mixer entry.
            Button_Center_Video.Text = My.Resources.GlobalString.FrmMain_SetFormCtrlText_Video
            Button_Center_Player.Text = My.Resources.GlobalString.FrmMain_SetFormCtrlText_Mixer
            Button_Center_Recorder.Text = My.Resources.GlobalString.FrmMain_SetFormCtrlText_Recorder
            ' Button_LoadOnDeckA shares the Sampler_DeckA entry with the sampler output menu's
            ' deck A item. Button_LoadOnDeckB reads Sampler_DeckB, while that menu's deck B item
            ' reads SamplerDeckB, so those two captions come from separate entries.
            Button_LoadOnDeckA.Text = My.Resources.GlobalString.Sampler_DeckA
            Button_LoadOnDeckB.Text = My.Resources.GlobalString.Sampler_DeckB
            ' The third tab of each deck reads FrmMain_Loop_Play_Loop, which is the same entry the
            ' loop on/off buttons use further down.
            Button_PlayerTab1_PLAYER1.Text = My.Resources.GlobalString.FrmMain_SetFormCtrlText_Cue
            Button_PlayerTab2_PLAYER1.Text = My.Resources.GlobalString.FrmMain_SetFormCtrlText_FX
            Button_PlayerTab3_PLAYER1.Text = My.Resources.GlobalString.FrmMain_Loop_Play_Loop
            Button_PlayerTab1_PLAYER2.Text = My.Resources.GlobalString.FrmMain_SetFormCtrlText_Cue
            Button_PlayerTab2_PLAYER2.Text = My.Resources.GlobalString.FrmMain_SetFormCtrlText_FX
            Button_PlayerTab3_PLAYER2.Text = My.Resources.GlobalString.FrmMain_Loop_Play_Loop
            Button_Tab1.Text = My.Resources.GlobalString.FrmMain_SetFormCtrlText_Playlist
            Button_Tab2.Text = My.Resources.GlobalString.FrmMain_SetFormCtrlText_Sampler
            Button_Tag_Playlist.Text = My.Resources.GlobalString.FrmMain_SetFormCtrlText_Tag

            ' The equalizer, filter and pitch labels take identical captions on both decks.
            Label_Mid_PLAYER1.Text = My.Resources.GlobalString.FrmMain_SetFormCtrlText_Mid
            Label_Mid_PLAYER2.Text = My.Resources.GlobalString.FrmMain_SetFormCtrlText_Mid
            Label_High_PLAYER1.Text = My.Resources.GlobalString.FrmMain_SetFormCtrlText_High
            Label_High_PLAYER2.Text = My.Resources.GlobalString.FrmMain_SetFormCtrlText_High
            Label_Low_PLAYER1.Text = My.Resources.GlobalString.FrmMain_SetFormCtrlText_Low
            Label_Low_PLAYER2.Text = My.Resources.GlobalString.FrmMain_SetFormCtrlText_Low
            Label_Filter_PLAYER1.Text = My.Resources.GlobalString.FrmMain_SetFormCtrlText_Filter
            Label_Filter_PLAYER2.Text = My.Resources.GlobalString.FrmMain_SetFormCtrlText_Filter
            Label_PitchName_PLAYER1.Text = My.Resources.GlobalString.FrmMain_SetFormCtrlText_Pitch
            Label_PitchName_PLAYER2.Text = My.Resources.GlobalString.FrmMain_SetFormCtrlText_Pitch

            ' One Monitor entry serves the two deck monitor buttons and the playlist headphone
            ' picture box, so all three tooltips change together.
            ToolTip_Main.SetToolTip(Button_Monitor_PLAYER1, My.Resources.GlobalString.FrmMain_SetFormCtrlText_Monitor)
            ToolTip_Main.SetToolTip(Button_Monitor_PLAYER2, My.Resources.GlobalString.FrmMain_SetFormCtrlText_Monitor)
            ToolTip_Main.SetToolTip(PictureBox_Playlist_Headphone, My.Resources.GlobalString.FrmMain_SetFormCtrlText_Monitor)

            ' Items 0, 1, 2 and 4 receive captions and index 3 is left untouched. Once the menu
            ' has any items, it must hold at least five, or the write to index 4 throws and the
            ' rest of the method is skipped.
            If SamplerContextMenu_FX.Items.Count > 0 Then
                SamplerContextMenu_FX.Items(0).Text = My.Resources.GlobalString.Sampler_Master
                SamplerContextMenu_FX.Items(1).Text = My.Resources.GlobalString.Sampler_DeckA
                SamplerContextMenu_FX.Items(2).Text = My.Resources.GlobalString.SamplerDeckB
                ' Index 4 is written straight after index 2. An item inserted before position 4
                ' would shift which entry receives the ApplyDeckEffects caption.
                SamplerContextMenu_FX.Items(4).Text = My.Resources.GlobalString.Sampler_ApplyDeckEffects
            End If

            ' The twelve effect captions are listed here in one order and repeated in the same
            ' order for deck B. On both decks, Effect6 reads the Setup_DataDictionary_Reverb entry
            ' rather than a FrmMain one.
            Button_Effect1_PLAYER1.Text = My.Resources.GlobalString.FrmMain_SetFormCtrlText_Flanger
            Button_Effect2_PLAYER1.Text = My.Resources.GlobalString.FrmMain_SetFormCtrlText_Echo
            Button_Effect3_PLAYER1.Text = My.Resources.GlobalString.FrmMain_SetFormCtrlText_Distortion
            Button_Effect4_PLAYER1.Text = My.Resources.GlobalString.FrmMain_SetFormCtrlText_Chorus
            Button_Effect5_PLAYER1.Text = My.Resources.GlobalString.FrmMain_SetFormCtrlText_Wah
            Button_Effect6_PLAYER1.Text = My.Resources.GlobalString.Setup_DataDictionary_Reverb
            Button_Effect7_PLAYER1.Text = My.Resources.GlobalString.FrmMain_SetFormCtrlText_Gargle
            Button_Effect8_PLAYER1.Text = My.Resources.GlobalString.FrmMain_SetFormCtrlText_Reverse
            Button_Effect9_PLAYER1.Text = My.Resources.GlobalString.FrmMain_SetFormCtrlText_Phaser
            Button_Effect10_PLAYER1.Text = My.Resources.GlobalString.FrmMain_SetFormCtrlText_Vocal
            Button_Effect11_PLAYER1.Text = My.Resources.GlobalString.FrmMain_SetFormCtrlText_Backspin
            Button_Effect12_PLAYER1.Text = My.Resources.GlobalString.FrmMain_SetFormCtrlText_Brake

            Button_Effect1_PLAYER2.Text = My.Resources.GlobalString.FrmMain_SetFormCtrlText_Flanger
            Button_Effect2_PLAYER2.Text = My.Resources.GlobalString.FrmMain_SetFormCtrlText_Echo
            Button_Effect3_PLAYER2.Text = My.Resources.GlobalString.FrmMain_SetFormCtrlText_Distortion
            Button_Effect4_PLAYER2.Text = My.Resources.GlobalString.FrmMain_SetFormCtrlText_Chorus
            Button_Effect5_PLAYER2.Text = My.Resources.GlobalString.FrmMain_SetFormCtrlText_Wah
            Button_Effect6_PLAYER2.Text = My.Resources.GlobalString.Setup_DataDictionary_Reverb
            Button_Effect7_PLAYER2.Text = My.Resources.GlobalString.FrmMain_SetFormCtrlText_Gargle
            Button_Effect8_PLAYER2.Text = My.Resources.GlobalString.FrmMain_SetFormCtrlText_Reverse
            Button_Effect9_PLAYER2.Text = My.Resources.GlobalString.FrmMain_SetFormCtrlText_Phaser
            Button_Effect10_PLAYER2.Text = My.Resources.GlobalString.FrmMain_SetFormCtrlText_Vocal
            Button_Effect11_PLAYER2.Text = My.Resources.GlobalString.FrmMain_SetFormCtrlText_Backspin
            Button_Effect12_PLAYER2.Text = My.Resources.GlobalString.FrmMain_SetFormCtrlText_Brake

            ' The loop on/off button reuses the loop tab's entry, while In and Out come from their
            ' own entries. Deck B repeats the same three assignments.
            Button_LoopOnOff_PLAYER1.Text = My.Resources.GlobalString.FrmMain_Loop_Play_Loop
            Button_LoopIn_PLAYER1.Text = My.Resources.GlobalString.FrmMain_SetFormCtrlText_In
            Button_LoopOut_PLAYER1.Text = My.Resources.GlobalString.FrmMain_SetFormCtrlText_Out
            Button_LoopOnOff_PLAYER2.Text = My.Resources.GlobalString.FrmMain_Loop_Play_Loop
            Button_LoopIn_PLAYER2.Text = My.Resources.GlobalString.FrmMain_SetFormCtrlText_In
            Button_LoopOut_PLAYER2.Text = My.Resources.GlobalString.FrmMain_SetFormCtrlText_Out

            ' The record button takes its caption from the frmAudioRecorder_SetFormCtrlText_REC
            ' entry, while the stop button reads a FrmMain entry.
            Button_Rec.Text = My.Resources.GlobalString.frmAudioRecorder_SetFormCtrlText_REC
            Button_Stop.Text = My.Resources.GlobalString.FrmMain_SetFormCtrlText_Stop

            Button_SamplerSetting.Text = My.Resources.GlobalString.FrmMain_SetFormCtrlText_Settings

            ' The Link caption goes with the video_fade_link_active image set earlier on the same
            ' button.
            Button_VideoFadeLink.Text = My.Resources.GlobalString.FrmMain_SetFormCtrlText_Link

            ' The title is first set to the activated title, then replaced with a longer form for
            ' any status other than Activated.
            Text = My.Settings.App_Activated_Title
            ' In Visual Basic, the comparison binds tighter than Not. This condition is therefore
            ' Not (App_IsActivated = Activated), the same as testing that the two are unequal.
            If Not App_IsActivated = LicenseReportType.Activated Then
                ' In the non-activated form, the notice is placed between tab characters after the
                ' activated title.
                Text = My.Settings.App_Activated_Title & vbTab & My.Resources.GlobalString.AppNonActivated & vbTab
            End If
            ' The recorder waiting caption is written without checking any recorder state. As the
            ' last step, it is the first one lost when any earlier line throws.
            Label_Recorder_Waiting.Text = My.Resources.GlobalString.FrmMain_SetFormCtrlText_WaitingForSoundToBeginRecording

        Catch ex As Exception
            ' The exception is not rethrown and only its message is logged, so the caller carries
            ' on with whatever captions were applied before the failure.
            LogsForm_Add(ex.Message & vbNewLine)
        End Try

    End Sub

#End Region

End Class
