' Handles the audio engine's events for two decks, the sampler slots and a monitoring player, and
' keeps each one's waveform display in step with playback. Done and stopped events redraw a deck's
' full waveform with its last cursor, set the cursor to -1, stop the pulse timer, clear the
' scrolling waveform and reset the beat bar. Wave analysis events drive the deck's progress bar,
' then store the peak count and peak duration before drawing the waveform and scanning beats.
' Scroll and double-click events turn a millisecond position into a pixel cursor from the track
' duration and the picture box width. Loaded_File_Format picks video or audio engine calls.
Imports System.Threading
Imports Microsoft.Win32
Imports System.Runtime.InteropServices
Imports System.Drawing.Drawing2D
Imports System.Xml.XPath
Imports AudioDjStudio
Imports System.Security.AccessControl
Imports System.Security.Permissions
Imports System.Data.SqlClient
Imports System.Net.NetworkInformation
Imports System.Security.Principal
Imports System.Runtime.InteropServices.Marshal
Imports System.Xml.Serialization

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

#Region "DjStudio Object"
#End Region

#Region "AUDIODJ ..."

    ''' <summary>
    ''' For a deck, DrawWaveformFull runs while the old cursor is still stored, and only then is the
    ''' cursor set to -1 and the boxes refreshed. Any exception is logged with the handler's name
    ''' and then swallowed.
    ''' </summary>
    Private Sub DJStudio_SoundDone(ByVal sender As Object, ByVal e As AudioDjStudio.PlayerEventArgs)
        If AdminMode Then
            LogsForm_Add("DJStudio_SoundDone")
        End If
        Try
            Select Case e.nPlayerIndex
                Case enumWMP_Player.ePlayer1
                    LoadingProgress(Panel_ProgressBar_PLAYER1, 0, False, 100)
                    DrawWaveformFull(enumPlayer.ePlayer1, PictureBox_FullWave_PLAYER1, m_nCurrentPosInPixels(e.nPlayerIndex))
                    m_nCurrentPosInPixels(enumPlayer.ePlayer1) = -1
                    PictureBox_FullWave_PLAYER1.Refresh()
                    PictureBox_ScrollingWave_PLAYER1.Refresh()
                    Timer_WavePulse_PLAYER1.Enabled = False
                    DJStudio.DisplayWaveform.Clear(enumPlayer.ePlayer1, Color.Black)
                    SetBeatBarShow(enumPlayer.ePlayer1, 0, -1)
                Case enumWMP_Player.ePlayer2
                    LoadingProgress(Panel_ProgressBar_PLAYER2, 0, False, 100)
                    DrawWaveformFull(enumPlayer.ePlayer2, PictureBox_FullWave_PLAYER2, m_nCurrentPosInPixels(e.nPlayerIndex))
                    m_nCurrentPosInPixels(enumPlayer.ePlayer2) = -1
                    PictureBox_FullWave_PLAYER2.Refresh()
                    PictureBox_ScrollingWave_PLAYER2.Refresh()
                    Timer_WavePulse_PLAYER2.Enabled = False
                    DJStudio.DisplayWaveform.Clear(enumPlayer.ePlayer2, Color.Black)
                    SetBeatBarShow(enumPlayer.ePlayer2, 0, -1)
                ' This range matches every sampler slot by enum value, eSoundFX1 through
                ' eSoundFX32 inclusive, and hands the slot index to Sampler_DoneStop.
                Case enumWMP_Player.eSoundFX1 To enumWMP_Player.eSoundFX32
                    Sampler_DoneStop(e.nPlayerIndex)
                Case enumWMP_Player.eMonitoringPlayer
                    ' Slot 4 of the cursor array holds the monitoring player's cursor, which is
                    ' cleared to -1 the same way as a deck's.
                    m_nCurrentPosInPixels(4) = -1
                    PictureBox_FullWave_PLAYER_MONITOR.Refresh()
                    ' Returns the playlist button to its Play caption and icon. The DPI adjustment
                    ' is applied again because a new image has just been assigned.
                    Button_Playlist_Play.Text = "Play"
                    Button_Playlist_Play.Image = My.Resources.playlist_play
                    AdjustDpiScale.AdjustButtonImageDpiScale(Button_Playlist_Play)
            End Select
        Catch ex As Exception
            LogsForm_Add(ex.Message & "DJStudio.SoundDone")
        End Try
    End Sub

    ''' <summary>
    ''' Mirrors DJStudio_SoundDone, except that the monitoring branch leaves the playlist Play
    ''' button unchanged.
    ''' </summary>
    Private Sub DJStudio_SoundStopped(ByVal sender As Object, ByVal e As AudioDjStudio.PlayerEventArgs)
        If AdminMode Then
            LogsForm_Add("DJStudio_SoundStopped")
        End If

        Try
            Select Case e.nPlayerIndex
                Case enumWMP_Player.ePlayer1
                    LoadingProgress(Panel_ProgressBar_PLAYER1, 0, False, 100)
                    DrawWaveformFull(enumPlayer.ePlayer1, PictureBox_FullWave_PLAYER1, m_nCurrentPosInPixels(e.nPlayerIndex))
                    m_nCurrentPosInPixels(enumPlayer.ePlayer1) = -1
                    PictureBox_FullWave_PLAYER1.Refresh()
                    PictureBox_ScrollingWave_PLAYER1.Refresh()
                    Timer_WavePulse_PLAYER1.Enabled = False
                    DJStudio.DisplayWaveform.Clear(enumPlayer.ePlayer1, Color.Black)
                    SetBeatBarShow(enumPlayer.ePlayer1, 0, -1)
                Case enumWMP_Player.ePlayer2
                    LoadingProgress(Panel_ProgressBar_PLAYER2, 0, False, 100)
                    DrawWaveformFull(enumPlayer.ePlayer2, PictureBox_FullWave_PLAYER2, m_nCurrentPosInPixels(e.nPlayerIndex))
                    m_nCurrentPosInPixels(enumPlayer.ePlayer2) = -1
                    PictureBox_FullWave_PLAYER2.Refresh()
                    PictureBox_ScrollingWave_PLAYER2.Refresh()
                    Timer_WavePulse_PLAYER2.Enabled = False
                    DJStudio.DisplayWaveform.Clear(enumPlayer.ePlayer2, Color.Black)
                    SetBeatBarShow(enumPlayer.ePlayer2, 0, -1)
                Case enumWMP_Player.eSoundFX1 To enumWMP_Player.eSoundFX32
                    Sampler_DoneStop(e.nPlayerIndex)
                Case enumWMP_Player.eMonitoringPlayer
                    m_nCurrentPosInPixels(4) = -1
                    PictureBox_FullWave_PLAYER_MONITOR.Refresh()
            End Select
        Catch ex As Exception
            LogsForm_Add(ex.Message & "DJStudio.SoundStopped")
        End Try
    End Sub

    Private Sub DJStudio_SoundDurationChanged(ByVal sender As Object, ByVal e As AudioDjStudio.SoundDurationChangedEventArgs)

    End Sub

    ''' <summary>
    ''' Only writes to the log in admin mode. The trigger itself gets no other response.
    ''' </summary>
    Private Sub DJStudio_TriggerReached(ByVal sender As Object, ByVal e As AudioDjStudio.TriggerReachedEventArgs)
        If AdminMode Then
            LogsForm_Add("DJStudio_TriggerReached")
        End If
    End Sub

#End Region

#Region "DJStudio.WaveAnalysis"

#Region "DJStudio.WaveAnalysis"

    ''' <summary>
    ''' Shows the deck's progress bar at 0. Application.DoEvents handles pending window messages, so
    ''' the bar repaints before analysis continues.
    ''' </summary>
    Private Sub DJStudio_WaveAnalysisStart(ByVal sender As Object, ByVal e As AudioDjStudio.PlayerEventArgs)
        If AdminMode Then
            LogsForm_Add("DJStudio_WaveAnalysisStart")
        End If
        Select Case e.nPlayerIndex
            Case enumWMP_Player.ePlayer1
                LoadingProgress(Panel_ProgressBar_PLAYER1, 0, True, 100)
                Application.DoEvents()
            Case enumWMP_Player.ePlayer2
                LoadingProgress(Panel_ProgressBar_PLAYER2, 0, True, 100)
                Application.DoEvents()
        End Select
    End Sub

    ''' <summary>
    ''' Moves the deck's bar to the engine's percentage, with 100 as the maximum passed in.
    ''' </summary>
    Private Sub DJStudio_WaveAnalysisPerc(ByVal sender As Object, ByVal e As AudioDjStudio.WaveAnalysisPercEventArgs)
        If AdminMode Then
            LogsForm_Add("DJStudio_WaveAnalysisPerc")
        End If
        Select Case e.nPlayerIndex
            Case enumWMP_Player.ePlayer1
                LoadingProgress(Panel_ProgressBar_PLAYER1, e.nPercentage, True, 100)
                Application.DoEvents()
            Case enumWMP_Player.ePlayer2
                LoadingProgress(Panel_ProgressBar_PLAYER2, e.nPercentage, True, 100)
                Application.DoEvents()
        End Select
    End Sub

    ''' <summary>
    ''' Hides the progress bar, then stores the peak count and peak duration per deck. Both values
    ''' are written before the zero check, so a count of 0 is stored as well.
    ''' </summary>
    Private Sub DJStudio_WaveAnalysisDone(ByVal sender As Object, ByVal e As AudioDjStudio.WaveAnalysisDoneEventArgs)
        If AdminMode Then
            LogsForm_Add("DJStudio_WaveAnalysisDone")
        End If
        Try
            Select Case e.nPlayerIndex
                Case enumWMP_Player.ePlayer1
                    LoadingProgress(Panel_ProgressBar_PLAYER1, 0, False, 100)
                    m_nTotalWavePeaks(enumPlayer.ePlayer1) = e.nTotalPeaksDetected
                    m_fPeakDurationInMs(enumPlayer.ePlayer1) = e.fPeakDurationInMs
                    ' With no peaks the handler exits early, after the progress bar is hidden and
                    ' the peak data is reset.
                    If e.nTotalPeaksDetected = 0 Then
                        Exit Sub
                    End If
                    ' The waveform is drawn with the deck's current cursor before ScanAllBeats
                    ' runs on the same deck.
                    DrawWaveformFull(enumPlayer.ePlayer1, PictureBox_FullWave_PLAYER1, m_nCurrentPosInPixels(enumPlayer.ePlayer1))
                    ScanAllBeats(enumPlayer.ePlayer1)
                Case enumWMP_Player.ePlayer2
                    LoadingProgress(Panel_ProgressBar_PLAYER2, 0, False, 100)
                    m_nTotalWavePeaks(enumPlayer.ePlayer2) = e.nTotalPeaksDetected
                    m_fPeakDurationInMs(enumPlayer.ePlayer2) = e.fPeakDurationInMs
                    ' Same zero-peak early exit as deck 1.
                    If e.nTotalPeaksDetected = 0 Then
                        Exit Sub
                    End If
                    DrawWaveformFull(enumPlayer.ePlayer2, PictureBox_FullWave_PLAYER2, m_nCurrentPosInPixels(enumPlayer.ePlayer2))
                    ScanAllBeats(enumPlayer.ePlayer2)
            End Select

        Catch ex As Exception
            LogsForm_Add(ex.Message & "DJStudio.WaveAnalysisDone")
        End Try
    End Sub
#End Region


#End Region

#Region "DJStudio.WaveScrollerManualScroll"

    ''' <summary>
    ''' Syncs the full-waveform cursor to the position the user scrolled to in the scroller. Only
    ''' the two decks map to a picture box.
    ''' </summary>
    Private Sub DJStudio_WaveScrollerManualScroll(ByVal sender As Object, ByVal e As AudioDjStudio.WaveScrollerMabualScrollEventArgs)
        If AdminMode Then
            LogsForm_Add("DJStudio_WaveScrollerMabualScroll")
        End If
        Dim nPos As Double = 0.0F
        Try
            Dim Video_Window As PictureBox = Nothing
            Select Case e.nPlayerIndex
                Case enumWMP_Player.ePlayer1
                    Video_Window = PictureBox_FullWave_PLAYER1
                Case enumWMP_Player.ePlayer2
                    Video_Window = PictureBox_FullWave_PLAYER2
            End Select
            ' Files with the ".mp4" extension get their duration from the video player, and all
            ' others from the sound engine. The result lands in nPos.
            If Loaded_File_Format(e.nPlayerIndex) = ".mp4" Then
                DJStudio.DisplayVideoPlayer.GetDuration(e.nPlayerIndex, nPos, False)
            Else
                DJStudio.GetSoundDuration(e.nPlayerIndex, nPos, False)
            End If
            ' Only a positive duration is used, which keeps the ratio from being zero when it
            ' becomes the divisor below.
            If nPos > 0.0F Then
                ' The ratio is milliseconds per pixel. For example, 180000 ms over a 600 px box
                ' gives 300, and 90000 ms then maps to pixel 300.
                Dim nTimeRatio As Single = nPos / Video_Window.Width
                ' Fix truncates toward zero before CInt. For example, 299.9 becomes pixel 299
                ' rather than rounding up to 300.
                m_nCurrentPosInPixels(e.nPlayerIndex) = CInt(Fix(e.nNewPosInMs / nTimeRatio))
                DrawWaveformFull(e.nPlayerIndex, Video_Window, m_nCurrentPosInPixels(e.nPlayerIndex))
            End If

        Catch ex As Exception
            ' Appends the duration read so far, which stays 0.0 if the failure came before it was
            ' set.
            LogsForm_Add(ex.Message & " From AudioDJ_WSMS In FrmMain " & nPos.ToString())
        End Try
    End Sub


#End Region

#Region "DJStudio.WaveScrollerMouseNotification"

    ''' <summary>
    ''' Seeks to a position when the user double-clicks the scroller, then moves the full-waveform
    ''' cursor there. Only left double-clicks at a position above 0 ms do anything.
    ''' </summary>
    Private Sub DJStudio_WaveScrollerMouseNotification(ByVal sender As Object, ByVal e As AudioDjStudio.WaveScrollerMouseNotificationEventArgs)
        If AdminMode Then
            LogsForm_Add("DJStudio_WaveScrollerMouseNotification")
        End If
        Try
            If e.nAction = AudioDjStudio.enumMouseActions.mctMouseDblClick_Left And e.nPressPosInMs > 0 Then
                ' Saves the scrollbar's current scale unit and switches to minutes during the
                ' seek. The Finally block puts the saved unit back even if a seek or redraw
                ' throws.
                Dim nCurr As AudioDjStudio.enumScaleUnits = DJStudio.GetHorScrollbarText
                Try
                DJStudio.SetHorScrollbarText(AudioDjStudio.enumScaleUnits.TimelineScaleMinute)
                If Loaded_File_Format(e.nPlayerIndex) = ".mp4" Then
                    ' A playing video is paused, sought and played again. A video that is not
                    ' playing is only sought, so it stays where it was.
                    If DJStudio.GetPlayerStatus(e.nPlayerIndex) = enumPlayerStatus.psPlaying Then
                        DJStudio.DisplayVideoPlayer.Pause(e.nPlayerIndex)
                        DJStudio.DisplayVideoPlayer.Seek(e.nPlayerIndex, e.nPressPosInMs)
                        DJStudio.DisplayVideoPlayer.Play(e.nPlayerIndex)
                    Else
                        DJStudio.DisplayVideoPlayer.Seek(e.nPlayerIndex, e.nPressPosInMs)
                    End If
                Else
                    ' Non-video files are sought through the sound engine at the pressed
                    ' millisecond.
                    DJStudio.SeekSound(e.nPlayerIndex, e.nPressPosInMs)
                End If
                Dim nTimeRatio As Single
                Dim Video_Window As PictureBox = Nothing
                Select Case e.nPlayerIndex
                    Case enumWMP_Player.ePlayer1
                        Video_Window = PictureBox_FullWave_PLAYER1
                    Case enumWMP_Player.ePlayer2
                        Video_Window = PictureBox_FullWave_PLAYER2
                End Select
                Dim nPos As Double
                If Loaded_File_Format(e.nPlayerIndex) = ".mp4" Then
                    DJStudio.DisplayVideoPlayer.GetDuration(e.nPlayerIndex, nPos, True)
                Else
                    DJStudio.GetSoundDuration(e.nPlayerIndex, nPos, True)
                End If
                ' The ratio is milliseconds per pixel. For example, 240000 ms over an 800 px box
                ' gives 300 ms per pixel, and a press at 60000 ms maps to pixel 200.
                nTimeRatio = nPos / Video_Window.Width
                ' A zero duration gives a zero ratio, so the cursor is left untouched rather than
                ' dividing by it.
                If nTimeRatio > 0 Then
                    m_nCurrentPosInPixels(e.nPlayerIndex) = CInt(Fix(e.nPressPosInMs / nTimeRatio))
                    DrawWaveformFull(e.nPlayerIndex, Video_Window, m_nCurrentPosInPixels(e.nPlayerIndex))
                End If
                'Normal Position Show
                Finally
                ' Restores the unit saved before the seek.
                DJStudio.SetHorScrollbarText(nCurr)
                End Try
            End If
        Catch ex As Exception
            ' The log line includes the player index and the loaded file format.
            LogsForm_Add(ex.Message & " From AudioDJ_WSMN In FrmMain" & e.nPlayerIndex.ToString & Loaded_File_Format(e.nPlayerIndex))
        End Try
    End Sub

#End Region

End Class
