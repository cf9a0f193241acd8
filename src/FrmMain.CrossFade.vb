' Handles the cue markers and the volume and video-alpha mixing between the two decks, plus the
' timed crossfade and the playlist auto-mix toggle. A crossfader change recomputes both deck
' volumes. It can also drive the video crossfader when b_VideoCrossFadeLinked is set, whose change
' recomputes both mixer alphas. Each deck's volume and alpha trackbars copy their value into each
' other, so both handlers run as a pair. The crossfade buttons set CrossFadeDirection and start
' Timer_CrossFade, which moves the crossfader one step per tick; dragging any of the three
' trackbars stops the automatic fade.
Option Explicit On

Partial Public Class FrmMain

    Inherits System.Windows.Forms.Form

    '###################################################################################################################
    'DECLARATIONS FOR MANY STUFFS
    '###################################################################################################################




    '###################################################################################################################
    'CUE POINTs
    '###################################################################################################################

    Private Sub ClearAll_CUEs(ByVal nPlayerIndex As Short)
        ' Removes all eight cue points of one deck through ManageCuePoint; an index other than 0
        ' or 1 does nothing.
        If nPlayerIndex = 0 Then
            'Cue1-2
            ManageCuePoint(0, Button_Cue1_PLAYER1, CueOperation.RemoveCue, -1)
            ManageCuePoint(0, Button_Cue2_PLAYER1, CueOperation.RemoveCue, -1)
            'Cue3-4
            ManageCuePoint(0, Button_Cue3_PLAYER1, CueOperation.RemoveCue, -1)
            ManageCuePoint(0, Button_Cue4_PLAYER1, CueOperation.RemoveCue, -1)
            'Cue5-6
            ManageCuePoint(0, Button_Cue5_PLAYER1, CueOperation.RemoveCue, -1)
            ManageCuePoint(0, Button_Cue6_PLAYER1, CueOperation.RemoveCue, -1)
            'Cue7-8
            ManageCuePoint(0, Button_Cue7_PLAYER1, CueOperation.RemoveCue, -1)
            ManageCuePoint(0, Button_Cue8_PLAYER1, CueOperation.RemoveCue, -1)
        ElseIf nPlayerIndex = 1 Then
            'Cue1-2
            ManageCuePoint(1, Button_Cue1_PLAYER2, CueOperation.RemoveCue, -1)
            ManageCuePoint(1, Button_Cue2_PLAYER2, CueOperation.RemoveCue, -1)
            'Cue3-4
            ManageCuePoint(1, Button_Cue3_PLAYER2, CueOperation.RemoveCue, -1)
            ManageCuePoint(1, Button_Cue4_PLAYER2, CueOperation.RemoveCue, -1)
            'Cue5-6
            ManageCuePoint(1, Button_Cue5_PLAYER2, CueOperation.RemoveCue, -1)
            ManageCuePoint(1, Button_Cue6_PLAYER2, CueOperation.RemoveCue, -1)
            'Cue7-8
            ManageCuePoint(1, Button_Cue7_PLAYER2, CueOperation.RemoveCue, -1)
            ManageCuePoint(1, Button_Cue8_PLAYER2, CueOperation.RemoveCue, -1)
        End If
    End Sub

    ''' <summary>
    ''' Places a cue marker over the waveform at a position proportional to its cue time. nStep
    ''' records how far the code got, so the logged exception shows the failing stage.
    ''' </summary>
    Private Sub CuePoint_Resize(ByVal nPlayerIndex As Integer, ByVal CuePoint As PictureBox, ByVal FullWave As PictureBox)
        Dim StreamLenght_MS As Double
        Dim StreamLenghtVSWidth As Single   'float
        Dim nStep As Integer = 0
        Try

            If CuePoint.Visible Then
                ' With no loaded file format the deck is taken as video, so the duration comes
                ' from the video player rather than the sound engine.
                If Loaded_File_Format(nPlayerIndex) = vbNullString Then
                    DJStudio.DisplayVideoPlayer.GetDuration(nPlayerIndex, StreamLenght_MS, False)
                Else
                    DJStudio.GetSoundDuration(nPlayerIndex, StreamLenght_MS, False)
                End If

                nStep = 1
                ' If no duration is returned, the length stored in the deck's remaining-time label
                ' Tag is used instead.
                If StreamLenght_MS <= 0 Then
                    If nPlayerIndex = 0 Then
                        StreamLenght_MS = CDbl(Label_RemainTime_PLAYER1.Tag.ToString())
                    End If
                    nStep = 2
                    If nPlayerIndex = 1 Then
                        StreamLenght_MS = CDbl(Label_RemainTime_PLAYER2.Tag.ToString())
                    End If
                End If

                nStep = 3
                ' Gives milliseconds per pixel; for example a 200000 ms track on an 800 px
                ' waveform gives 250.
                StreamLenghtVSWidth = CLng(StreamLenght_MS) / FullWave.Width

                nStep = 4
                'Set CUE#1 coordinate relatively to the trackbar width
                CuePoint.Left = FullWave.Left + CInt(Fix(CSng(DJStudio.GetSongCueTime(nPlayerIndex, CuePoint.Tag) / StreamLenghtVSWidth))) - 2

                nStep = 5
                CuePoint.Top = FullWave.Top
            End If

        Catch ex As Exception
            MainModule.LogsForm_Add(ex.Message + "CUE POINT Resize : exception" + nStep.ToString() + "" + StreamLenght_MS.ToString() + "" + FullWave.Width.ToString())
        End Try
    End Sub


    Private Sub TrackBar_CrossFade_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles TrackBar_Volume_PLAYER1.Scroll, TrackBar_Volume_PLAYER2.Scroll, TrackBar_CrossFade.Scroll
        ' The video crossfade timer is only stopped here when the audio one was running;
        ' TrackBar_VideoCrossFade_Scroll stops it on its own.
        If Timer_CrossFade.Enabled Then
            Timer_CrossFade.Enabled = False
            Timer_VideoCrossFade.Enabled = False
        End If
    End Sub


    ''' <summary>
    ''' Recomputes deck volumes from the crossfader and each deck's volume trackbar, then reapplies
    ''' both sampler volumes.
    ''' </summary>
    Private Sub TrackBar_Volume_Player_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles TrackBar_Volume_PLAYER1.ValueChanged, TrackBar_Volume_PLAYER2.ValueChanged, TrackBar_CrossFade.ValueChanged
        Try
            'Sender
            Select Case sender.Name
                Case "TrackBar_CrossFade"
                    'Here MinValue = -MaxValue

                    'CUT+ZERO+GAIN CROSSFADE
                    Dim lfVolume1 As Single = ((-TrackBar_CrossFade.Value + 100) * TrackBar_Volume_PLAYER1.Value) \ 100
                    Dim lfVolume2 As Single = ((TrackBar_CrossFade.Value + 100) * TrackBar_Volume_PLAYER2.Value) \ 100

                    ' A deck's volume is only sent while its volume trackbar is at least the
                    ' crossfader value (negated for deck 1); otherwise it keeps the volume it last
                    ' had.
                    If TrackBar_Volume_PLAYER1.Value >= -TrackBar_CrossFade.Value Then
                        DJStudio.SetVolume(0, lfVolume1, AudioDjStudio.enumVolumeScales.SCALE_LINEAR)
                    End If
                    If TrackBar_Volume_PLAYER2.Value >= TrackBar_CrossFade.Value Then
                        DJStudio.SetVolume(1, lfVolume2, AudioDjStudio.enumVolumeScales.SCALE_LINEAR)
                    End If
                    If b_VideoCrossFadeLinked Then
                        TrackBar_VideoCrossFade.Value = TrackBar_CrossFade.Value
                    End If
                Case "TrackBar_Volume_PLAYER1"
                    ' Copying into the alpha trackbar raises TrackBar_Volume_Alpha_ValueChanged,
                    ' which keeps the video alpha in step with the audio volume.
                    TrackBar_Alpha_PLAYER1.Value() = TrackBar_Volume_PLAYER1.Value

                    Dim lfVolume1 As Single = ((-TrackBar_CrossFade.Value + 100) * TrackBar_Volume_PLAYER1.Value) \ 100

                    'Here MinValue = -MaxValue

                    DJStudio.SetVolume(0, lfVolume1, AudioDjStudio.enumVolumeScales.SCALE_LINEAR)
                Case "TrackBar_Volume_PLAYER2"
                    TrackBar_Alpha_PLAYER2.Value() = TrackBar_Volume_PLAYER2.Value

                    Dim lfVolume2 As Single = ((TrackBar_CrossFade.Value + 100) * TrackBar_Volume_PLAYER2.Value) \ 100
                    'Here MinValue = -MaxValue

                    DJStudio.SetVolume(1, lfVolume2, AudioDjStudio.enumVolumeScales.SCALE_LINEAR)
            End Select
            Sampler_ApplyVolume(1)
            Sampler_ApplyVolume(2)
        Catch ex As Exception
            MainModule.LogsForm_Add(ex.Message & "" & sender.Name & "")
        End Try

    End Sub

    ''' <summary>
    ''' Skipped until FormLoaded is set, so values assigned during form setup do not reach the video
    ''' mixer.
    ''' </summary>
    Private Sub TrackBar_Volume_Alpha_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles TrackBar_VideoCrossFade.ValueChanged, TrackBar_Alpha_PLAYER1.ValueChanged, TrackBar_Alpha_PLAYER2.ValueChanged
        If FormLoaded Then
            Dim lfValue1 As Single, lfValue2 As Single
            ' Dividing by 200 halves the range. With the video crossfader at 0 and alpha 100, the
            ' result is (100 * 100) \ 200 = 50, and the mixer receives 100 - 50 = 50. At -100,
            ' deck 0 gets 100 and is sent 0.
            lfValue1 = ((-TrackBar_VideoCrossFade.Value + 100) * TrackBar_Alpha_PLAYER1.Value) \ 200
            lfValue2 = ((TrackBar_VideoCrossFade.Value + 100) * TrackBar_Alpha_PLAYER2.Value) \ 200
            Try

                DJStudio.DisplayVideoMixer.SetAlphaValue(m_VideoMixerUniqueID, 0, CInt((-lfValue1) + 100))
                DJStudio.DisplayVideoMixer.SetAlphaValue(m_VideoMixerUniqueID, 1, CInt((-lfValue2) + 100))

                ' Copies alpha back into the matching volume trackbar, the reverse of the copy
                ' made in the volume handler.
                Select Case sender.Name
                    Case "TrackBar_Alpha_PLAYER1"
                        TrackBar_Volume_PLAYER1.Value = TrackBar_Alpha_PLAYER1.Value
                    Case "TrackBar_Alpha_PLAYER2"
                        TrackBar_Volume_PLAYER2.Value = TrackBar_Alpha_PLAYER2.Value
                End Select
            Catch ex As Exception
                MainModule.LogsForm_Add(ex.Message & "CROSSFADE ALPHA alpha changed    -->  " & sender.Name & "")
            End Try
        End If
    End Sub


    ''' <summary>
    ''' Only the video fade is cancelled, so an audio fade already running continues.
    ''' </summary>
    Private Sub TrackBar_VideoCrossFade_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles TrackBar_VideoCrossFade.Scroll
        If Timer_VideoCrossFade.Enabled Then
            Timer_VideoCrossFade.Enabled = False
        End If
    End Sub


    '###################################################################################################################
    'CROSSFADE BETWEEN #2 MUSIC PLAYERS
    '###################################################################################################################

    Private Sub Timer_CrossFade_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer_CrossFade.Tick
        Dim lfDirection As Integer
        ' Direction 0 moves toward MinValue (deck 1 side) and direction 1 moves toward MaxValue;
        ' each step raises the crossfader's ValueChanged, so the volumes follow.
        Select Case CrossFadeDirection
            Case 0
                TrackBar_CrossFade.Value -= 1
            Case 1
                TrackBar_CrossFade.Value += 1
        End Select

        ' At either end the fade is finished. The deck faded away from is stopped: direction 0
        ' stops player index 1 and direction 1 stops player index 0.
        If TrackBar_CrossFade.Value = TrackBar_CrossFade.MaxValue Or TrackBar_CrossFade.Value = TrackBar_CrossFade.MinValue Then
            Timer_CrossFade.Enabled = False
            lfDirection = CrossFadeDirection

            Select Case lfDirection
                Case 0
                    Player(1, PlayerFunctions.StopPlayer, "", False)
                Case 1
                    Player(0, PlayerFunctions.StopPlayer, "", False)
            End Select
        End If
    End Sub

    ''' <summary>
    ''' One handler for both buttons; the chosen direction is read by Timer_CrossFade_Tick on every
    ''' tick.
    ''' </summary>
    Private Sub Button_CrossFade_To_PLAYER1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_CrossFade_To_PLAYER1.Click, Button_CrossFade_To_PLAYER2.Click
        Select Case sender.Name
            Case "Button_CrossFade_To_PLAYER1"
                CrossFadeDirection = 0
            Case "Button_CrossFade_To_PLAYER2"
                CrossFadeDirection = 1
        End Select
        Timer_CrossFade.Enabled = True

    End Sub

    Private Sub Button_AutoMixPlaylist_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_AutoMixPlaylist.Click
        If PlaylistView.Items.Count > 0 Then

            ' The on/off state lives in the button's Tag text; any other Tag, including an unset
            ' one, counts as off, so the first click turns auto-mix on.
            If sender.Tag <> "AutoMixPlaylist is set to ON" Then
                sender.Tag = "AutoMixPlaylist is set to ON"
                sender.BackColor = Color.DarkOrange
                sender.ForeColor = Color.Black

                Playlist_AutoMix(True)
            Else
                sender.Tag = "AutoMixPlaylist is set to OFF"
                sender.BackColor = Color.FromArgb(255, 64, 64, 64)
                sender.ForeColor = Color.White

                Playlist_AutoMix(False)
            End If
        Else

            ' With an empty playlist the button is always forced back to off and auto-mix is not
            ' called.
            sender.Tag = "AutoMixPlaylist is set to OFF"
            sender.BackColor = Color.FromArgb(255, 64, 64, 64)
            sender.ForeColor = Color.White

            ' TrainingMotion is only started when neither deck load button has focus.
            If Not Me.Button_LoadOnDeckB.Focused And Not Me.Button_LoadOnDeckA.Focused Then
                TrainingMotion.Start(500)
            End If
        End If

    End Sub
End Class
