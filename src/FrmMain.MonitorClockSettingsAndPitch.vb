' Handles several controls on the main form: playlist playback on player slot 4, monitor routing
' for players 1 and 2, a clock label that cycles between two time formats and a stopwatch, the
' settings dialog, and the two pitch trackbars. All of them work on the shared DJStudio object
' through player indices and its OutputDevice table. Button captions ("Monitor ON"/"Monitor OFF",
' "LOCK") hold on/off state, so any handler that changes a caption must use exactly the text other
' handlers compare against. Every handler logs exceptions through MainModule.LogsForm_Add and does
' not rethrow them.
Imports System.Management
Imports System.Windows.Forms.MouseEventArgs
Imports System.Drawing.Color

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

#Region "PLAYLIST"

    Private Sub Button_Playlist_Play_Click(sender As Object, e As EventArgs) Handles Button_Playlist_Play.Click
        Try
            ' Player slot 4 is the playlist player, so one click either starts the selected item
            ' or stops whatever is playing.
            Dim PlayerStatus As AudioDjStudio.enumPlayerStatus = DJStudio.GetPlayerStatus(4)

            If PlayerStatus <> AudioDjStudio.enumPlayerStatus.SOUND_PLAYING Then
                If PlaylistView.Items.Count > 0 Then
                    ' If nothing is selected, the first item is selected so that SelectedItems(0)
                    ' below cannot fail.
                    If PlaylistView.SelectedItems.Count = 0 Then
                        PlaylistView.Items(0).Selected = True
                    End If

                    ' The item's Tag is the source passed to Load; items with an empty Tag are
                    ' skipped and the button image stays unchanged.
                    If PlaylistView.SelectedItems(0).Tag <> "" Then
                        ' The image switches to the stop icon because the next click will take the
                        ' stop branch.
                        Button_Playlist_Play.Image = My.Resources.playlist_stop
                        AdjustDpiScale.AdjustButtonImageDpiScale(Button_Playlist_Play)
                        ' Load must come before Play because Play is called with an empty source.
                        Player(4, PlayerFunctions.Load, PlaylistView.SelectedItems(0).Tag, False)
                        Player(4, PlayerFunctions.Play, "", False)
                    End If
                End If

            ElseIf PlayerStatus = AudioDjStudio.enumPlayerStatus.SOUND_PLAYING Then
                ' The image reverts to the play icon so it matches the stopped state.
                Button_Playlist_Play.Image = My.Resources.playlist_play
                AdjustDpiScale.AdjustButtonImageDpiScale(Button_Playlist_Play)
                Player(4, PlayerFunctions.StopPlayer, "", False)
            End If
        Catch ex As Exception
            MainModule.LogsForm_Add(ex.ToString & " Sender: " & sender.Name & ".")
        End Try
    End Sub

    Private Sub PlaylistView_SelectedIndexChanged(sender As Object, e As EventArgs) Handles PlaylistView.SelectedIndexChanged
        Dim Position, Duration As Double

        Try
            ' Runs only for a single selection; multi-select changes are ignored.
            If PlaylistView.SelectedItems.Count = 1 Then
                ' Switching items during playback keeps the current offset. The position is read,
                ' the player is stopped and loads the new item, and playback then jumps back to
                ' the same place.
                If DJStudio.GetPlayerStatus(4) = AudioDjStudio.enumPlayerStatus.SOUND_PLAYING Then
                    DJStudio.SoundPositionGet(4, Position, False)
                    Player(4, PlayerFunctions.StopPlayer, "", False)
                    Player(4, PlayerFunctions.Load, PlaylistView.SelectedItems(0).Tag, False)
                    Player(4, PlayerFunctions.Play, "", False)

                    ' Duration is read after Load, so it belongs to the new item. For example, an
                    ' old position of 90 in a new item of length 60 skips the seek, and the new
                    ' item plays from its start.
                    DJStudio.SoundDurationGet(4, Duration, False)
                    If Duration > Position Then
                        DJStudio.SeekSound(4, CUInt(Position))
                    End If
                End If

                ' Runs on every single selection, whether or not anything is playing.
                PlayListView_ShowTotalItems()
            End If
        Catch ex As Exception
            MainModule.LogsForm_Add(ex.ToString & " Sender: " & sender.Name & ".")
        End Try
    End Sub
#End Region

#Region "MONITOR"
    ''' <summary>
    ''' One handler serves both monitor buttons. It dispatches on the control name and reads the
    ''' caption to decide which way to toggle.
    ''' </summary>
    Private Sub Button_Monitor_PLAYER1_MouseDown(sender As Object, e As MouseEventArgs) Handles Button_Monitor_PLAYER1.MouseDown, Button_Monitor_PLAYER2.MouseDown
        Try
            Select Case sender.Name
                Case "Button_Monitor_PLAYER1"
                    If sender.Text = "Monitor OFF" Then
                        sender.BackColor = Color_ButtonPressed_PLAYER1_BackColor
                        sender.ForeColor = Color_ButtonPressed_PLAYER1_ForeColor
                        sender.FlatAppearance.MouseOverBackColor = Color_ButtonPressed_PLAYER1_BackColor
                        sender.Text = "Monitor ON"
                        ' ShowSetting puts the monitor device in slot 4 and the master device in
                        ' slot 5. Switching on routes player 0 to the monitor device; switching
                        ' off returns it to master.
                        DJStudio.OutputDevice(0) = DJStudio.OutputDevice(4)
                    Else
                        sender.BackColor = Color_ButtonNormal_PLAYER1_BackColor
                        sender.ForeColor = Color_ButtonNormal_PLAYER1_ForeColor
                        sender.FlatAppearance.MouseOverBackColor = Color_ButtonNormal_PLAYER1_BackColor
                        sender.Text = "Monitor OFF"
                        DJStudio.OutputDevice(0) = DJStudio.OutputDevice(5)
                    End If

                ' Same toggle for player index 1, using the PLAYER2 colours.
                Case "Button_Monitor_PLAYER2"
                    If sender.Text = "Monitor OFF" Then
                        sender.BackColor = Color_ButtonPressed_PLAYER2_BackColor
                        sender.ForeColor = Color_ButtonPressed_PLAYER2_ForeColor
                        sender.FlatAppearance.MouseOverBackColor = Color_ButtonPressed_PLAYER2_BackColor
                        sender.Text = "Monitor ON"
                        DJStudio.OutputDevice(1) = DJStudio.OutputDevice(4)
                    Else
                        sender.BackColor = Color_ButtonNormal_PLAYER2_BackColor
                        sender.ForeColor = Color_ButtonNormal_PLAYER2_ForeColor
                        sender.FlatAppearance.MouseOverBackColor = Color_ButtonNormal_PLAYER2_BackColor
                        sender.Text = "Monitor OFF"
                        DJStudio.OutputDevice(1) = DJStudio.OutputDevice(5)
                    End If
            End Select
        Catch ex As Exception
            MainModule.LogsForm_Add(ex.ToString & " Sender: " & sender.Name & ".")
        End Try
    End Sub
#End Region

#Region "AUTO MIX (PLAYLIST TAB)"
#End Region

#Region "CLOCK"

    Private Sub Timer_Time_Tick(sender As Object, e As EventArgs) Handles Timer_Time.Tick
        Try
            ' ClockTimeMode 0 shows 24-hour time, 1 shows 12-hour time with AM/PM, and 2 shows the
            ' stopwatch. Any other value leaves the label as it is.
            If My.Settings.ClockTimeMode = 0 Then
                Label_Time.Text = Format(Now, "HH:mm:ss")
            ElseIf My.Settings.ClockTimeMode = 1 Then
                Label_Time.Text = Format(Now, "hh:mm:ss tt")
            ElseIf My.Settings.ClockTimeMode = 2 Then
                ' StopWatchValue is advanced by Timer_StopWatch_Tick, not by this timer, so the
                ' display only refreshes at this timer's rate.
                Label_Time.Text = DJStudio.FormatTime(StopWatchValue, True, False, ":", ".", 2)
            End If
        Catch ex As Exception
            MainModule.LogsForm_Add(ex.ToString & " Sender: " & sender.Name & ".")
        End Try
    End Sub

    Private Sub Label_Time_MouseDown(sender As Object, e As MouseEventArgs) Handles Label_Time.MouseDown
        Try
            ' A right click resets the stopwatch only in mode 2. Disabling and re-enabling the
            ' timer restarts its interval, so the first increment comes one full interval after
            ' the reset.
            If e.Button = MouseButtons.Right And My.Settings.ClockTimeMode = 2 Then
                Timer_StopWatch.Enabled = False
                StopWatchValue = 0
                Timer_StopWatch.Enabled = True

            ElseIf e.Button = MouseButtons.Left Then
                ' Left clicks cycle the modes: 0 to 1 to 2, and then 2+1=3 wraps back to 0.
                My.Settings.ClockTimeMode += 1
                If My.Settings.ClockTimeMode > 2 Then
                    My.Settings.ClockTimeMode = 0
                End If

                ' Entering mode 2 starts the stopwatch timer. Leaving mode 2 does not stop it, so
                ' StopWatchValue keeps growing while another mode is shown.
                If My.Settings.ClockTimeMode = 2 Then
                    Timer_StopWatch.Enabled = True
                End If
            End If
        Catch ex As Exception
            MainModule.LogsForm_Add(ex.ToString & " Sender: " & sender.Name & ".")
        End Try
    End Sub

    Private Sub Timer_StopWatch_Tick(sender As Object, e As EventArgs) Handles Timer_StopWatch.Tick
        ' Adds a fixed 1000 per tick, whatever interval the timer actually has.
        StopWatchValue += 1000
    End Sub
#End Region

#Region "Form SETTINGS Options"
    Private Sub Button_Settings_Click(sender As Object, e As EventArgs) Handles Button_Settings.Click
        ShowSetting(1)
    End Sub

    ''' <summary>
    ''' Opens the settings dialog modally and passes in the current audio and recorder state. On OK,
    ''' it reapplies text, images and device routing; on Cancel, it changes nothing.
    ''' </summary>
    Private Sub ShowSetting(Optional SelectedTab As Integer = 1)
        Try
            Using FormObj As New FrmSettings
            FormObj.m_DJStudio = DJStudio
            FormObj.m_AudioRecorder = AudioRecorder
            FormObj.m_SelectTabIndex = SelectedTab
            FormObj.m_REC_TotalSoundDevices = REC_TotalSoundDevices
            FormObj.m_REC_TotalInputDevices = REC_TotalInputDevices
            FormObj.m_REC_CurrentInputDevice = REC_CurrentInputDevice
            FormObj.m_REC_CurrentInputChannel = REC_CurrentInputChannel
            FormObj.m_FormatQuality = ComboBox_InputFormats.SelectedIndex
            FormObj.m_FormatBitrate = ComboBox_OutputCBR.SelectedIndex

            ' Exit Sub inside Using still disposes the dialog.
            If FormObj.ShowDialog(Me) = Windows.Forms.DialogResult.Cancel Then
                Exit Sub
            Else
                Setup_DataDictionary()
                SetFormCtrlText()

                AdjustDpiScale.AdjustControlImagesDpiScale(Me)
                ' Reread from My.Settings, which the dialog may have changed.
                AutoMixTriggerEndofSongMS = CSng(My.Settings.AutoMix_TriggerEndofSongMS)

                My.Settings.OutputDevice_Master = FormObj.m_iOutputDeviceMaster
                My.Settings.OutputDevice_Monitor = FormObj.m_iOutputDeviceMonitor

                Dim v, Y As Integer

                ' Slots 0–3 and 5–36 all get the master device and slot 4 gets the monitor device.
                ' This overwrites any routing made by the monitor buttons, whose captions are not
                ' reset here.
                For v = 0 To 3
                    DJStudio.OutputDevice(v) = FormObj.m_iOutputDeviceMaster
                Next

                For Y = 5 To 36
                    DJStudio.OutputDevice(Y) = FormObj.m_iOutputDeviceMaster
                Next

                DJStudio.OutputDevice(4) = FormObj.m_iOutputDeviceMonitor

                ' SelectedIndex is restored only when the combo is enabled and filled, because
                ' setting an index on an empty list would throw.
                If ComboBox_InputDevices.Enabled And ComboBox_InputDevices.Items.Count > 0 Then
                    ComboBox_InputDevices.SelectedIndex = FormObj.m_REC_CurrentInputDevice
                End If

                ComboBox_InputFormats.SelectedIndex = FormObj.m_FormatQuality
                ComboBox_OutputCBR.SelectedIndex = FormObj.m_FormatBitrate

                If ComboBox_InputChannels.Enabled And ComboBox_InputChannels.Items.Count > 0 Then
                    ComboBox_InputChannels.SelectedIndex = FormObj.m_REC_CurrentInputChannel
                End If

            End If
            End Using

        Catch ex As Exception
            MainModule.LogsForm_Add(ex.ToString & " ShowSetting")
        End Try
    End Sub
#End Region

    Private Sub TrackBar_Pitch_Player_ValueChanged(sender As Object, e As System.EventArgs) Handles TrackBar_Pitch_PLAYER1.ValueChanged, TrackBar_Pitch_PLAYER2.ValueChanged

        Try
            Dim tmpVol As Single
            Dim KeyLock As Boolean

            Select Case sender.Name
                Case TrackBar_Pitch_PLAYER1.Name
                    ' The trackbar value is scaled by 1/100; for example, 250 becomes 2.5.
                    tmpVol = CSng(TrackBar_Pitch_PLAYER1.Value / 100)
                    KeyLock = False
                    ' The lock state is read from the button caption, so the text must stay
                    ' exactly "LOCK", as Button_TempoLock_PLAYER_MouseDown writes it.
                    If Button_TempoLock_PLAYER1.Text = "LOCK" Then
                        KeyLock = True
                    End If
                    ' Player 1 on the form maps to DJStudio player index 0, and PLAYER2 maps to
                    ' index 1.
                    PitchVol_Apply(0, tmpVol, KeyLock)

                Case TrackBar_Pitch_PLAYER2.Name
                    tmpVol = CSng(TrackBar_Pitch_PLAYER2.Value / 100)
                    KeyLock = False
                    If Button_TempoLock_PLAYER2.Text = "LOCK" Then
                        KeyLock = True
                    End If
                    PitchVol_Apply(1, tmpVol, KeyLock)
            End Select


        Catch ex As Exception
            MainModule.LogsForm_Add(ex.ToString & " Sender: " & sender.Name & ".")
        End Try
    End Sub

    Private Sub PitchVol_Apply(nPlayerIndex As Integer, VolValue As Single, KeyLock As Boolean)
        Try
            ' The same scaled value is written as the player volume, and a fifth of it is used as
            ' pitch. For example, 2.5 sets volume 2.5, pitch 0.5 and the label "Pitch: 2.5%".
            DJStudio.Effects.PlayerVolume(nPlayerIndex) = VolValue
            Select Case nPlayerIndex
                Case 0
                    Label_PitchValue_PLAYER1.Text = String.Format("Pitch: {0}", VolValue) & "%"
                    ' With key lock on, only the volume and the label change; the playback pitch
                    ' keeps its last value.
                    If KeyLock = False Then
                        DJStudio.Effects.PlaybackPitchSet(0, VolValue / 5)
                    End If

                Case 1
                    Label_PitchValue_PLAYER2.Text = String.Format("Pitch: {0}", VolValue) & "%"
                    If KeyLock = False Then
                        DJStudio.Effects.PlaybackPitchSet(1, VolValue / 5)
                    End If

            End Select

            ' Both sampler volumes are reapplied after every pitch change.
            Sampler_ApplyVolume(1)
            Sampler_ApplyVolume(2)
        Catch ex As Exception
            MainModule.LogsForm_Add(ex.ToString & " PitchVol_Apply")
        End Try

    End Sub

End Class
