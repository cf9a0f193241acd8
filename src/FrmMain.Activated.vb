' Runs the main form's one-time startup setup on the first Activated or Shown event, guarded by
' the FormLoaded flag so that later activations skip it. In order, it applies the skin, control
' text and DPI image scaling, then sets the title and trial state from the activation check and
' starts timers. It then creates folders, prepares the playlist view and the sampler project, and
' builds the sampler and pitch context menus. Next it paints the sampler and tempo-lock buttons
' from saved settings, selects tabs and opens the saved playlist, and finally maximizes the
' window. Judge_Step records the stage reached so that a caught exception is logged with the step
' where it happened.
Imports System.IO
Imports System.Threading

Partial Public Class FrmMain
    Inherits Form

#Region " Training Motion "
    'Header Image (Training Motion at Startup)
#End Region

#Region " Samplers - Declare "
    'Sampler (Menu Setting)

    'Sampler (Pitch Bend - Range Setting)


#End Region

    'Player-1

    'Player-2

    'Player-1

    'Player-2

#Region " Form Activated "
    ''' <summary>
    ''' Both Activated and Shown are handled, so whichever fires first does the setup and the other
    ''' finds FormLoaded already set.
    ''' </summary>
    Private Sub FrmMain_Activated(sender As System.Object, e As System.EventArgs) Handles MyBase.Activated, MyBase.Shown
        Dim sampler_number As Integer
        Dim CTRL As Button
        Dim Output As Integer
        Dim trigger_number As Integer
        Dim CTRL_Trigger As Button
        Dim triggermode As Integer
        Dim Judge_Step As Integer = 0


        Try
            If FormLoaded = False Then
                ' The flag is set before any setup work, so if a later step throws, the setup is
                ' not retried on a later activation and the remaining steps stay undone.
                FormLoaded = True

                Judge_Step = 1

                'SamplerBoxのスキン色を変更する。
                'Change skin color of SamplerBox
                SkinColors.SkinColor_Update(Me)

                SetFormCtrlText()

                AdjustDpiScale.AdjustControlImagesDpiScale(Me)

                ' The activation result is stored in App_IsActivated. Any value other than
                ' LicenseReportType.Activated shows the Activate button and enables
                ' Timer_Trial_Stop.
                DJMusicMixer.Activate.App_IsActivated = DJMusicMixer.Activate.IsAppActivated()
                If DJMusicMixer.Activate.App_IsActivated = DJMusicMixer.Activate.LicenseReportType.Activated Then
                    Me.Text = My.Settings.App_Activated_Title
                    Button_Activate.Visible = False
                Else
                    Me.Text = My.Settings.App_Activated_Title & "" & My.Resources.GlobalString.AppNonActivated & ""
                    Button_Activate.Visible = True
                    Timer_Trial_Stop.Enabled = True
                End If

                Judge_Step = 2

                'AdminMode
                If AdminMode = True Then
                    Me.Text = Me.Text & ""
                End If

                Timer_GetLastError.Enabled = True

                Judge_Step = 3

                ' Only the exact setting value FALSE disables the automatic update check; any
                ' other stored value enables Timer_CheckUpdate.
                If My.Settings.Setting_AutomaticallyCheckUpdate <> "FALSE" Then
                    Timer_CheckUpdate.Enabled = True
                End If

                Judge_Step = 4

                'Create folders
                Call CreateAppFolders()

                Judge_Step = 5

                'PlayerListViewのロード
                Call PlayListView_Setup()
                Call PlayListView_SetupColumnMenu()

                Judge_Step = 6

                'Sampler ボタンの初期化
                Sampler_InitAllButtons()

                '現在のサンプラープロジェクトの設定状態をロードする。
                'Load the setting state of the present sampler project.
                If My.Computer.FileSystem.FileExists(filepath_current_sampler_project) = False Then
                    ' With no saved sampler project file a default project is created; otherwise
                    ' the existing file at filepath_current_sampler_project is loaded.
                    Call Sampler_CreateDefault()
                Else
                    'Load sampler setting
                    Call Sampler_LoadSetting(filepath_current_sampler_project)
                End If

                Judge_Step = 7

                'Sampler (Menu Setting)
                SamplerContextMenu_FX.Items.Clear()
                ' The menu is cleared first so its items are not added twice. All four text items
                ' go to the same SamplerFXMenu_Click handler, and the separator sits before the
                ' deck-effects item.
                SamplerContextMenu_FX.Items.Add(My.Resources.GlobalString.Sampler_Master, Nothing, AddressOf SamplerFXMenu_Click)
                SamplerContextMenu_FX.Items.Add(My.Resources.GlobalString.Sampler_DeckA, Nothing, AddressOf SamplerFXMenu_Click)
                SamplerContextMenu_FX.Items.Add(My.Resources.GlobalString.SamplerDeckB, Nothing, AddressOf SamplerFXMenu_Click)
                SamplerContextMenu_FX.Items.Add(New ToolStripSeparator())
                SamplerContextMenu_FX.Items.Add(My.Resources.GlobalString.Sampler_ApplyDeckEffects, Nothing, AddressOf SamplerFXMenu_Click)

                Judge_Step = 8

                'Sampler ボタンの色
                For sampler_number = 1 To 4
                    ' Find searches nested containers because its second argument is True.
                    ' Indexing (0) throws if no button has that name, and the catch then logs
                    ' Judge_Step=8.
                    CTRL = CType(Me.Controls.Find("Button_Sampler_FX" & sampler_number.ToString, True)(0), Button)
                    Output = 0
                    ' Each FX button stands for a bank of eight samplers: button 1 reads the 1To8
                    ' setting and button 3 reads the 17To24 setting.
                    Select Case sampler_number
                        Case 1
                            Output = My.Settings.Samplers_1To8_Output
                        Case 2
                            Output = My.Settings.Samplers_9To16_Output
                        Case 3
                            Output = My.Settings.Samplers_17To24_Output
                        Case 4
                            Output = My.Settings.Samplers_25To32_Output
                    End Select

                    ' Output 0 uses the form's own back color, 1 the player-1 pressed color and 2
                    ' the player-2 pressed color. Any other value leaves the button's current
                    ' color unchanged.
                    Select Case Output
                        Case 0
                            CTRL.BackColor = Me.BackColor
                        Case 1
                            CTRL.BackColor = Color_ButtonPressed_PLAYER1_BackColor
                        Case 2
                            CTRL.BackColor = Color_ButtonPressed_PLAYER2_BackColor
                    End Select
                Next

                Judge_Step = 9

                For trigger_number = 1 To 4
                    CTRL_Trigger = CType(Me.Controls.Find("Button_Sampler_TriggerMode" & trigger_number.ToString, True)(0), Button)
                    triggermode = 0
                    Select Case trigger_number
                        Case 1
                            triggermode = My.Settings.Samplers_1To8_TriggerMode
                        Case 2
                            triggermode = My.Settings.Samplers_9To16_TriggerMode
                        Case 3
                            triggermode = My.Settings.Samplers_17To24_TriggerMode
                        Case 4
                            triggermode = My.Settings.Samplers_25To32_TriggerMode
                    End Select

                    ' Trigger mode 1 shows the play image, 2 the loop image and 3 the hold image.
                    ' Other values keep whatever image the button already had.
                    Select Case triggermode
                        Case 1
                            CTRL_Trigger.Image = My.Resources.sampler_play
                        Case 2
                            CTRL_Trigger.Image = My.Resources.sampler_loop
                        Case 3
                            CTRL_Trigger.Image = My.Resources.sampler_hold
                    End Select

                    ' This runs after the image is assigned, so the scaling applies to the image
                    ' just chosen for this button.
                    AdjustDpiScale.AdjustButtonImageDpiScale(CTRL_Trigger)
                Next

                Judge_Step = 10

                'Pitch Bend - Range Setting
                PitchContextMenu_Range.Items.Clear()
                PitchContextMenu_Range.Items.Add("0.5%", Nothing, AddressOf PitchRangeMenu_Click)
                PitchContextMenu_Range.Items.Add("2%", Nothing, AddressOf PitchRangeMenu_Click)
                PitchContextMenu_Range.Items.Add("4%", Nothing, AddressOf PitchRangeMenu_Click)
                PitchContextMenu_Range.Items.Add("6%", Nothing, AddressOf PitchRangeMenu_Click)
                PitchContextMenu_Range.Items.Add("15%", Nothing, AddressOf PitchRangeMenu_Click)
                PitchContextMenu_Range.Items.Add("", Nothing, AddressOf PitchRangeMenu_Click)
                PitchContextMenu_Range.Items.Add("", Nothing, AddressOf PitchRangeMenu_Click)
                PitchContextMenu_Range.Items.Add("", Nothing, AddressOf PitchRangeMenu_Click)

                ' Each player's pitch trackbar is set up from that player's own saved range
                ' setting.
                PitchVolRange_Setup(TrackBar_Pitch_PLAYER1, My.Settings.PitchVolRange_PLAYER1)
                PitchVolRange_Setup(TrackBar_Pitch_PLAYER2, My.Settings.PitchVolRange_PLAYER2)

                Judge_Step = 11

                ' A saved lock shows the pressed color and the lock-on image; otherwise the normal
                ' color and the lock-off image are shown. The Tag is reset in both branches.
                If My.Settings.TempoLock_PLAYER1 = True Then
                    Button_TempoLock_PLAYER1.BackColor = Color_ButtonPressed_PLAYER1_BackColor
                    Button_TempoLock_PLAYER1.Tag = ""
                    Button_TempoLock_PLAYER1.Image = My.Resources.pitch_lock_on
                Else
                    Button_TempoLock_PLAYER1.BackColor = Color_ButtonNormal_PLAYER1_BackColor
                    Button_TempoLock_PLAYER1.Tag = ""
                    Button_TempoLock_PLAYER1.Image = My.Resources.pitch_lock_off
                End If
                AdjustDpiScale.AdjustButtonImageDpiScale(Button_TempoLock_PLAYER1)

                Judge_Step = 12

                If My.Settings.TempoLock_PLAYER2 = True Then
                    Button_TempoLock_PLAYER2.BackColor = Color_ButtonPressed_PLAYER2_BackColor
                    Button_TempoLock_PLAYER2.Tag = ""
                    Button_TempoLock_PLAYER2.Image = My.Resources.pitch_lock_on
                Else
                    Button_TempoLock_PLAYER2.BackColor = Color_ButtonNormal_PLAYER2_BackColor
                    Button_TempoLock_PLAYER2.Tag = ""
                    Button_TempoLock_PLAYER2.Image = My.Resources.pitch_lock_off
                End If
                AdjustDpiScale.AdjustButtonImageDpiScale(Button_TempoLock_PLAYER2)

                Judge_Step = 13

                'プレイヤータブを選択する。
                'Select Player Tab
                ChangePlayerTab(0, 1)
                ChangePlayerTab(1, 1)

                Judge_Step = 14

                Button_Rec.BackColor = REC_Button_Color

                'Recordと他のボタンのBackColor変更を無効にする。
                Button_Rec.FlatAppearance.MouseOverBackColor = Nothing
                Button_Rec.FlatAppearance.MouseDownBackColor = Nothing

                ' If the saved record folder no longer exists, the setting is reset to the user's
                ' Music folder plus a resource suffix. The folder itself is not created here.
                If My.Computer.FileSystem.DirectoryExists(My.Settings.History_RecordFolder) = False Then
                    My.Settings.History_RecordFolder = Environment.GetFolderPath(Environment.SpecialFolder.MyMusic) & My.Resources.GlobalString.frmAudioRecorder_frmAudioRecorder_Activated_Recorded
                End If

                Judge_Step = 15

                ChangeCenterTab(1)

                Judge_Step = 16

                If My.Computer.FileSystem.FileExists(My.Settings.Current_PlaylistPath) = True Then
                    ' Steps 18 and 19 bracket the playlist open, so a logged 18 means
                    ' PlayListView_OpenPlaylist threw.
                    Judge_Step = 18
                    PlayListView_OpenPlaylist(My.Settings.Current_PlaylistPath)
                    Judge_Step = 19
                End If

                Judge_Step = 20

                'Header Image (Training Motion at Startup)
                If Not IsNothing(TrainingMotion) And Not Me.HorizontalScroll.Visible And Not Me.VerticalScroll.Visible Then
                    ' The header animation starts only when TrainingMotion exists and neither
                    ' scroll bar is visible on the form.
                    TrainingMotion.Start(-1)
                End If

                Judge_Step = 21

                ' Recorder initialization is left to Timer_Init_Recorder rather than done inline
                ' in this handler.
                Timer_Init_Recorder.Enabled = True

                ' The window is maximized only after all setup succeeds; an exception skips this
                ' step.
                Me.WindowState = FormWindowState.Maximized
            End If
        Catch ex As Exception
            ' The exception is logged but not rethrown, so the form stays open with partial setup.
            ' For example, a message ending in Judge_Step=9 points to the trigger-mode button
            ' loop.
            LogsForm_Add(ex.Message & vbNewLine & "Judge_Step=" & Judge_Step.ToString)
        End Try
    End Sub
#End Region


End Class
