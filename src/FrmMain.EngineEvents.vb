' Handles events raised by the AudioDjStudio engine and turns them into UI updates for two decks,
' player indices 0 and 1, logging each event's name when AdminMode is set. For a loaded video,
' SoundLoaded stores the player index in ExtractAudioPlayerIndex and enables Timer_ExtractAudio.
' When extraction finishes, the handler analyzes the waveform and requests beat detection, and the
' BPM and beat events then fill the deck's labels and beat list and unlock its controls. Shared
' state is Beat_Value, m_nCurrentPosInPixels and ExtractAudioPlayerIndex. Every handler with a
' body except SoundLoaded catches exceptions and writes them to the log.
Imports System.Runtime.InteropServices
Imports AudioDjStudio
Imports System.Drawing.Drawing2D


Partial Public Class FrmMain
    Inherits Form

#Region "Locals"

#Region "Public"

#End Region

#End Region


#Region "AudioDjStudio Events"

    ''' <summary>
    ''' Runs once audio has been extracted from a video. It builds a full-sound waveform analysis at
    ''' a resolution chosen by duration, then starts beat detection for that player.
    ''' </summary>
    Private Sub DJStudio_AudioExtractFromVideoDone(ByVal sender As Object, ByVal e As AudioDjStudio.AudioExtractFromVideoDoneEventArgs)
        If AdminMode Then LogsForm_Add("Event - AudioExtractFromVideoDone")
        Dim soundLength As Double
        Try
            ' Only player indices 0 to 3 are handled; any other index falls through without
            ' analysis or beat detection.
            If e.nPlayerIndex = 0 Or e.nPlayerIndex = 1 Or e.nPlayerIndex = 2 Or e.nPlayerIndex = 3 Then
                SoundDurationGet(DJStudio, e.nPlayerIndex, soundLength, False)
                ' The thresholds pick finer resolutions for shorter sounds. For example, a
                ' duration of 5000 fails the first test, passes the second and uses resolution
                ' value 4, while 400000 reaches the last branch and uses value 2.
                If soundLength <= 1000 Then
                    AnalyzeFullSound(DJStudio.DisplayWaveform, e.nPlayerIndex, CType(6, AudioDjStudio.enumWaveformResolutions))
                ElseIf soundLength > 1000 And soundLength <= 10000 Then
                    AnalyzeFullSound(DJStudio.DisplayWaveform, e.nPlayerIndex, CType(4, AudioDjStudio.enumWaveformResolutions))
                ElseIf soundLength > 10000 And soundLength <= 300000 Then
                    AnalyzeFullSound(DJStudio.DisplayWaveform, e.nPlayerIndex, CType(3, AudioDjStudio.enumWaveformResolutions))
                ElseIf soundLength > 300000 Then
                    AnalyzeFullSound(DJStudio.DisplayWaveform, e.nPlayerIndex, CType(2, AudioDjStudio.enumWaveformResolutions))
                End If
                ' Lets pending UI messages run after the analysis call and before beat detection
                ' is requested.
                My.Application.DoEvents()
                BeatsDetectRequest(DJStudio, e.nPlayerIndex)
            End If

        Catch ex As Exception
            LogsForm_Add(ex.ToString & " - Stack Track - " & "Event - AudioExtractFromVideoDone")
        End Try

    End Sub

    Private Sub DJStudio_SoundSyncLoaded(ByVal sender As Object, ByVal e As AudioDjStudio.SoundSyncLoadedEventArgs)
        If AdminMode Then LogsForm_Add("Event - SoundSyncLoaded")
    End Sub

    ''' <summary>
    ''' Copies every item of the engine playlist on player 4 into the form's playlist view, then
    ''' empties that engine playlist. Events for other players are ignored.
    ''' </summary>
    Private Sub DJStudio_PlayListLoadDone(ByVal sender As Object, ByVal e As AudioDjStudio.PlayListLoadDoneEventArgs)
        If AdminMode Then LogsForm_Add("Event - PlayListLoadDone")
        Dim nItemsInPlayList As Short
        Dim nPlayListItem As Short
        Dim strItem As String
        Try
            If e.nPlayerIndex = 4 Then
                nItemsInPlayList = DJStudio.PlayList_Get_Count(4)
                nPlayListItem = 0
                While nPlayListItem < nItemsInPlayList
                    ' Items are read in order from index 0, so the view keeps the playlist's
                    ' order.
                    strItem = DJStudio.PlayList_GetItemAtIndex(4, nPlayListItem, CType(0, AudioDjStudio.enumPlayListStrings))
                    PlayListView_Add(strItem)
                    nPlayListItem += 1
                End While
                ' Items are removed from the last index down, so removing one never shifts the
                ' indices still to be removed. With 3 items, the indices removed are 2, 1 and 0.
                nPlayListItem = nItemsInPlayList - 1
                While nPlayListItem >= 0
                    DJStudio.PlayList_RemoveItem(4, nPlayListItem)
                    nPlayListItem -= 1
                End While
            End If

        Catch ex As Exception
            LogsForm_Add(ex.ToString & " - Stack Track - " & "Event - PlayListLoadDone")
        End Try
    End Sub

    Private Sub DJStudio_PlayListSoundLoadFailure(ByVal sender As Object, ByVal e As AudioDjStudio.SoundLoadedEventArgs)
        If AdminMode Then LogsForm_Add("Event - PlayListSoundLoadFailure")
    End Sub

    ''' <summary>
    ''' Fills the player's beat list box with one position per detected beat. It then draws the beat
    ''' lines, unlocks the deck and, with auto-mix on, starts playback.
    ''' </summary>
    Private Sub DJStudio_BeatsAvailableOffline(ByVal sender As Object, ByVal e As AudioDjStudio.BeatsAvailableOfflineEventArgs)
        If AdminMode Then LogsForm_Add("Event - BeatsAvailableOffline")
        Dim timePosition As AudioDjStudio.enumScaleUnits
        Dim nBeat As Integer
        Dim nBeat2 As Integer
        Try
            ' The current ScaleUnits are saved here because beat positions are read with unit
            ' value 0. Both the normal path and the Catch block restore the saved value.
            timePosition = DJStudio.ScaleUnits
            DJStudio.ScaleUnits = CType(0, AudioDjStudio.enumScaleUnits)
            For nBeat = 0 To e.nBeatsDetected - 1
                ' Use BeatPosition for GetWaveformPositionFromTimePosition function. This will take the BPM changes into account.
                nBeat2 = DJStudio.BeatPosition_FromIndex(e.nPlayerIndex, nBeat)
                ' Beats for players other than 0 and 1 are read but stored nowhere.
                If e.nPlayerIndex = 0 Then
                    ListBox_Beats_PLAYER1.Items.Add(nBeat2)
                ElseIf e.nPlayerIndex = 1 Then
                    ListBox_Beats_PLAYER2.Items.Add(nBeat2)
                End If
            Next
            ' ShowBeatVerticalLines runs only after the list box holds all beats for this
            ' detection pass.
            If e.nPlayerIndex = 0 Then
                ShowBeatVerticalLines(0, ListBox_Beats_PLAYER1)
                Button_Play_PLAYER1.Enabled = True
                Label_ScanningBPM_PLAYER1.Visible = False
                Panel_PLAYER1.Enabled = True
                ' Auto-mix playback starts only after beat detection has finished and the deck has
                ' been enabled.
                If IsAutoMixON Then
                    Player(0, PlayerFunctions.Play, "", False)
                End If
            End If
            If e.nPlayerIndex = 1 Then
                ShowBeatVerticalLines(1, ListBox_Beats_PLAYER2)
                Button_Play_PLAYER2.Enabled = True
                Label_ScanningBPM_PLAYER2.Visible = False
                Panel_PLAYER2.Enabled = True
                If IsAutoMixON Then
                    Player(1, PlayerFunctions.Play, "", False)
                End If
            End If
            DJStudio.ScaleUnits = timePosition

        Catch ex As Exception
            LogsForm_Add(ex.ToString & " - Stack Track - " & "Event - BeatsAvailableOffline")
            ' On failure the deck is still unlocked and the scanning label hidden, so the controls
            ' do not stay disabled. No beat lines are drawn and auto-mix does not start playback.
            If e.nPlayerIndex = 0 Then
                Button_Play_PLAYER1.Enabled = True
                Label_ScanningBPM_PLAYER1.Visible = False
                Panel_PLAYER1.Enabled = True
            End If
            If e.nPlayerIndex = 1 Then
                Button_Play_PLAYER2.Enabled = True
                Label_ScanningBPM_PLAYER2.Visible = False
                Panel_PLAYER2.Enabled = True
            End If
            DJStudio.ScaleUnits = timePosition
        End Try
    End Sub

    Private Sub DJStudio_BPMAvailable(ByVal sender As Object, ByVal e As AudioDjStudio.BPMAvailableEventArgs)
        If AdminMode Then LogsForm_Add("Event - BPMAvailable")
        Dim PlayerIndex As Short
        Try
            Dim fBPM As Single = e.fBPM
            ' The BPM is stored for any player index before the label branches, so Beat_Value
            ' holds it even for players without labels.
            Beat_Value(e.nPlayerIndex) = fBPM

            PlayerIndex = e.nPlayerIndex
            If PlayerIndex = 0 Then
                ' A BPM of 0 clears both Text and Tag instead of showing a number. Tag holds the
                ' same formatted value as Text.
                If e.fBPM <> 0 Then
                    Label_BPM_PLAYER1.Text = Format(fBPM, "")
                    Label_BPM_PLAYER1.Tag = Format(fBPM, "")
                Else
                    Label_BPM_PLAYER1.Text = ""
                    Label_BPM_PLAYER1.Tag = ""
                End If
            ElseIf PlayerIndex = 1 Then
                If e.fBPM <> 0 Then
                    Label_BPM_PLAYER2.Text = Format(fBPM, "")
                    Label_BPM_PLAYER2.Tag = Format(fBPM, "")
                Else
                    Label_BPM_PLAYER2.Text = ""
                    Label_BPM_PLAYER2.Tag = ""
                End If
            End If

        Catch ex As Exception
            LogsForm_Add(ex.ToString & " - Stack Track - " & "Event - BPMAvailable")
        End Try

    End Sub

    Private Sub DJStudio_CdReadTrackStart(ByVal sender As Object, ByVal e As AudioDjStudio.CdTrackEventArgs)
        If AdminMode Then LogsForm_Add("Event - CdReadTrackStart")
    End Sub

    Private Sub DJStudio_CdReadTrackPercentage(ByVal sender As Object, ByVal e As AudioDjStudio.CdTrackPercEventArgs)
        If AdminMode Then LogsForm_Add("Event - CdReadTrackPercentage")
    End Sub

    Private Sub DJStudio_CdReadTrackStop(ByVal sender As Object, ByVal e As AudioDjStudio.CdTrackEventArgs)
        If AdminMode Then LogsForm_Add("Event - CdReadTrackStop")
    End Sub

    ''' <summary>
    ''' Updates the deck display once a sound has loaded. For video files it prepares audio
    ''' extraction by storing the player index and enabling Timer_ExtractAudio.
    ''' </summary>
    Private Sub DJStudio_SoundLoaded(ByVal sender As Object, ByVal e As AudioDjStudio.PlayerEventArgs)

        If AdminMode Then LogsForm_Add("Event - SoundLoaded")

        Dim PlayerIndex As Short = e.nPlayerIndex
        If PlayerIndex = 0 Then
            'Check and display the picture(after the sound is loaded) appropriate to the type
            CheckPictureAvailability(e.nPlayerIndex)
            ' The artist comes from the ID3v2 lead-artist text frame of the engine's tags reader.
            Label_Artist_PLAYER1.Text = DJStudio.TagsReader.ID3V2_TextFrameGet(ID3V2_TextFrames.LeadArtist)
            ' Resets the deck's loading progress bar.
            LoadingProgress(Panel_ProgressBar_PLAYER1, 0, False, 100)
            If Loaded_File_Format(e.nPlayerIndex) = "video" Then
                ' ExtractAudioPlayerIndex is a single shared field, so a second video load before
                ' the timer reads it replaces the stored index.
                ExtractAudioPlayerIndex = e.nPlayerIndex
                Timer_ExtractAudio.Enabled = True
            End If
        ElseIf PlayerIndex = 1 Then
            'Check and display the picture(after the sound is loaded) appropriate to the type
            CheckPictureAvailability(e.nPlayerIndex)
            Label_Artist_PLAYER2.Text = DJStudio.TagsReader.ID3V2_TextFrameGet(ID3V2_TextFrames.LeadArtist)
            LoadingProgress(Panel_ProgressBar_PLAYER2, 0, False, 100)
            If Loaded_File_Format(e.nPlayerIndex) = "video" Then
                ExtractAudioPlayerIndex = e.nPlayerIndex
                Timer_ExtractAudio.Enabled = True
            End If
        End If

    End Sub

    ''' <summary>
    ''' Redraws the full waveform of the closed player with its stored pixel position set to -1.
    ''' </summary>
    Private Sub DJStudio_SoundClosed(ByVal sender As Object, ByVal e As AudioDjStudio.PlayerEventArgs)
        If AdminMode Then LogsForm_Add("Event - SoundClosed")
        Try
            ' Returns at once while m_bClosing is set, so nothing is redrawn.
            If m_bClosing = True Then Exit Sub
            Dim PlayerIndex As Short = e.nPlayerIndex

            If PlayerIndex = 0 Then
                ' The position is written to the shared array before DrawWaveformFull is called
                ' with it, so later readers of m_nCurrentPosInPixels see the same -1.
                m_nCurrentPosInPixels(e.nPlayerIndex) = -1
                DrawWaveformFull(0, PictureBox_FullWave_PLAYER1, m_nCurrentPosInPixels(e.nPlayerIndex))
            ElseIf PlayerIndex = 1 Then
                m_nCurrentPosInPixels(e.nPlayerIndex) = -1
                DrawWaveformFull(1, PictureBox_FullWave_PLAYER2, m_nCurrentPosInPixels(e.nPlayerIndex))
            End If

        Catch ex As Exception
            LogsForm_Add(ex.ToString & " - Stack Track - " & "Event - SoundClosed")
        End Try
    End Sub

#End Region

End Class
