' Refreshes the two decks and the sampler pads on every TimerHighRes tick. For deck one and deck
' two it reads elapsed time, duration and raw position from the DJStudio component, using the
' video player calls when that deck's Loaded_File_Format slot is "rec" and the sound calls
' otherwise. It then writes the elapsed and remaining labels and passes the readings to
' FindBeatPosition. While a deck plays, entering the last AutoMixTriggerEndofSongMS of its track
' starts that deck's wave pulse timer and calls Playlist_AutoMix once. Sampler players 5 to 36
' then have their progress bars updated through GetSamplerPositionPercent, which briefly changes
' the shared DJStudio.ScaleUnits and restores milliseconds before returning.
Imports System.Runtime.InteropServices 'For DLLImport
Imports System.Threading 'For ApartmentState
Imports System.IO 'For Files
Imports System.Text 'For StringBuilder

Imports AudioDjStudio
Imports AudioSoundRecorderF4
Imports AudioSoundEditorF4

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

#Region "NO TOUCH"
    ''' <summary>
    ''' Does all the deck and sampler display work for one tick inside a single Try, so one failing
    ''' call skips the rest of that tick. The timer keeps firing, so the next tick simply tries
    ''' again.
    ''' </summary>
    Private Sub TimerHighRes_Tick(sender As System.Object, e As System.EventArgs) Handles TimerHighRes.Tick

        Try

            ' Each status is read once here and reused for the whole tick, so a deck that changes
            ' state partway through is handled by the value taken at the start.
            Dim Player1_Status As enumPlayerStatus = DJStudio.GetPlayerStatus(PlayerIndex.PLAYER1)
            Dim Player2_Status As enumPlayerStatus = DJStudio.GetPlayerStatus(PlayerIndex.PLAYER2)

            ' These locals are shared by both deck blocks; deck two overwrites whatever deck one
            ' left in them. ShowHours and ShowMilliseconds are always reassigned before use, so
            ' their initial values never reach a label.
            Dim ENDOFSONGMS As Double
            Dim ELAPSEDTIME As Double
            Dim REMAINTIME As Double = 0
            Dim POSITION As Double = 0
            Dim ShowHours As Boolean = False
            Dim ShowMilliseconds As Boolean = True

            ' A deck with no sound loaded is skipped entirely, so its labels, beat list and pulse
            ' timer keep whatever the last tick left in them.
            If Player1_Status <> enumPlayerStatus.SOUND_NONE Then

                ' Slot 0 of Loaded_File_Format belongs to deck one; slot 1 is used for deck two
                ' further down.
                If Loaded_File_Format(0) = "rec" Then
                    DJStudio.DisplayVideoPlayer.PositionGet(PlayerIndex.PLAYER1, ELAPSEDTIME, True)
                    DJStudio.DisplayVideoPlayer.DurationGet(PlayerIndex.PLAYER1, ENDOFSONGMS, True)
                    DJStudio.DisplayVideoPlayer.PositionGet(PlayerIndex.PLAYER1, POSITION, False)
                Else
                    DJStudio.SoundPositionGet(PlayerIndex.PLAYER1, ELAPSEDTIME, True)
                    DJStudio.SoundDurationGet(PlayerIndex.PLAYER1, ENDOFSONGMS, True)
                    DJStudio.SoundPositionGet(PlayerIndex.PLAYER1, POSITION, False)
                End If

                ' This is set after the reads above, so those reads use whatever unit was left
                ' from earlier. GetSamplerPositionPercent restores milliseconds on its normal
                ' path, which keeps the next tick's readings in milliseconds.
                DJStudio.ScaleUnits = enumScaleUnits.SCALE_MILLISECONDS

                ' 3,600,000 ms is one hour. A 75-minute track (4,500,000 ms) shows hours and no
                ' milliseconds, while a 4-minute track (240,000 ms) shows minutes with
                ' milliseconds.
                If ENDOFSONGMS < 3600000 Then
                    ShowHours = False
                    ShowMilliseconds = True
                Else
                    ShowHours = True
                    ShowMilliseconds = False
                End If

                'Elapsed Time Place
                Label_ElapsedTime_PLAYER1.Text = DJStudio.SoundPositionStringGet(PlayerIndex.PLAYER1, ShowHours, ShowMilliseconds, ":", ".", 2, True)

                'Remain Time Place
                Label_RemainTime_PLAYER1.Text = DJStudio.FromMsToFormattedTime(ENDOFSONGMS - ELAPSEDTIME, ShowHours, ShowMilliseconds, ":", ".", 2)
                ' Keeps the track duration in milliseconds, as text, on the label for any other
                ' code that reads Tag.
                Label_RemainTime_PLAYER1.Tag = ENDOFSONGMS.ToString

                ' The remaining time gets the same subtraction as the label above, but as a number
                ' for the AutoMix checks below.
                REMAINTIME = ENDOFSONGMS - ELAPSEDTIME

                'Keep track of Blinking Music Beat
                FindBeatPosition(PlayerIndex.PLAYER1, POSITION, ELAPSEDTIME, ListBox_Beats_PLAYER1)

                ' The AutoMix trigger only runs while the deck is playing, so a paused deck near
                ' its end never starts the pulse or calls Playlist_AutoMix.
                If Player1_Status = enumPlayerStatus.SOUND_PLAYING Then

                    ' The pulse timer's Enabled flag works as a latch, so Playlist_AutoMix runs
                    ' once per crossing. For example, with a trigger of 10,000 ms, a tick at 9,980
                    ' ms remaining fires it, and the next tick at 9,930 ms sees the timer already
                    ' enabled and skips it. PulseColorIndex and PulseColorDirection are shared by
                    ' both decks and reset here.
                    If REMAINTIME <= AutoMixTriggerEndofSongMS And Timer_WavePulse_PLAYER1.Enabled = False Then
                        PulseColorIndex = 1
                        PulseColorDirection = True
                        Timer_WavePulse_PLAYER1.Enabled = True

                        'Start Playing Crossfating for Player 2
                        'AutoMix for Player 2
                        Playlist_AutoMix(IsAutoMixON)
                    End If

                    ' If the remaining time rises back above the trigger, for instance after
                    ' seeking backwards, the pulse stops and waveform background 0 returns to
                    ' black. This re-arms the latch so AutoMix can fire again on the next
                    ' crossing.
                    If REMAINTIME > AutoMixTriggerEndofSongMS And Timer_WavePulse_PLAYER1.Enabled Then
                        Timer_WavePulse_PLAYER1.Enabled = False
                        DJStudio.DisplayWaveform.ColorBackground(0) = Color.Black
                    End If

                End If

            End If

            ' Deck two mirrors deck one exactly, using slot 1, PLAYER2, its own labels, its own
            ' beat list and its own pulse timer.
            If Player2_Status <> enumPlayerStatus.SOUND_NONE Then

                If Loaded_File_Format(1) = "rec" Then
                    DJStudio.DisplayVideoPlayer.PositionGet(PlayerIndex.PLAYER2, ELAPSEDTIME, True)
                    DJStudio.DisplayVideoPlayer.DurationGet(PlayerIndex.PLAYER2, ENDOFSONGMS, True)
                    DJStudio.DisplayVideoPlayer.PositionGet(PlayerIndex.PLAYER2, POSITION, False)
                Else
                    DJStudio.SoundPositionGet(PlayerIndex.PLAYER2, ELAPSEDTIME, True)
                    DJStudio.SoundDurationGet(PlayerIndex.PLAYER2, ENDOFSONGMS, True)
                    DJStudio.SoundPositionGet(PlayerIndex.PLAYER2, POSITION, False)
                End If

                DJStudio.ScaleUnits = enumScaleUnits.SCALE_MILLISECONDS

                ' The condition is written the other way round from deck one, but the boundary is
                ' the same: exactly 3,600,000 ms counts as an hour-long track on both decks.
                If ENDOFSONGMS >= 3600000 Then
                    ShowHours = True
                    ShowMilliseconds = False
                Else
                    ShowHours = False
                    ShowMilliseconds = True
                End If

                'Elapsed Time Place
                Label_ElapsedTime_PLAYER2.Text = DJStudio.SoundPositionStringGet(PlayerIndex.PLAYER2, ShowHours, ShowMilliseconds, ":", ".", 2, True)

                'Remain Time Place
                Label_RemainTime_PLAYER2.Text = DJStudio.FromMsToFormattedTime(ENDOFSONGMS - ELAPSEDTIME, ShowHours, ShowMilliseconds, ":", ".", 2)
                Label_RemainTime_PLAYER2.Tag = ENDOFSONGMS.ToString

                ' The remaining time is recomputed from deck two's own readings, since REMAINTIME
                ' may still hold deck one's value from above.
                REMAINTIME = ENDOFSONGMS - ELAPSEDTIME

                'Keep track of Blinking Music Beat
                FindBeatPosition(PlayerIndex.PLAYER2, POSITION, ELAPSEDTIME, ListBox_Beats_PLAYER2)

                If Player2_Status = enumPlayerStatus.SOUND_PLAYING Then

                    ' This uses the same one-shot latch as deck one, keyed on
                    ' Timer_WavePulse_PLAYER2, and calls the same Playlist_AutoMix routine.
                    If REMAINTIME <= AutoMixTriggerEndofSongMS And Timer_WavePulse_PLAYER2.Enabled = False Then
                        PulseColorIndex = 1
                        PulseColorDirection = True
                        Timer_WavePulse_PLAYER2.Enabled = True

                        'Start Playing Crossfating for Player 1
                        'AutoMix for Player 1
                        Playlist_AutoMix(IsAutoMixON)
                    End If

                    ' This resets waveform background 1, deck two's, when its remaining time
                    ' climbs back above the trigger.
                    If REMAINTIME > AutoMixTriggerEndofSongMS And Timer_WavePulse_PLAYER2.Enabled Then
                        Timer_WavePulse_PLAYER2.Enabled = False
                        DJStudio.DisplayWaveform.ColorBackground(1) = Color.Black
                    End If

                End If

            End If

            'Sampler Progress
            If DJStudio.GetPlayerStatus(5) = enumPlayerStatus.SOUND_PLAYING Then
                ' Player indexes 5 to 36 feed ProgressBar_Sampler1 to ProgressBar_Sampler32, so
                ' each bar number is the player index minus 4. Only playing samplers are updated;
                ' a stopped sampler's bar keeps its last value. CInt rounds the Double to the
                ' nearest integer, with halves going to the even number.
                LoadingProgress(ProgressBar_Sampler1, CInt(GetSamplerPositionPercent(5)), True, 100)
            End If

            If DJStudio.GetPlayerStatus(6) = enumPlayerStatus.SOUND_PLAYING Then
                LoadingProgress(ProgressBar_Sampler2, CInt(GetSamplerPositionPercent(6)), True, 100)
            End If

            If DJStudio.GetPlayerStatus(7) = enumPlayerStatus.SOUND_PLAYING Then
                LoadingProgress(ProgressBar_Sampler3, CInt(GetSamplerPositionPercent(7)), True, 100)
            End If

            If DJStudio.GetPlayerStatus(8) = enumPlayerStatus.SOUND_PLAYING Then
                LoadingProgress(ProgressBar_Sampler4, CInt(GetSamplerPositionPercent(8)), True, 100)
            End If

            If DJStudio.GetPlayerStatus(9) = enumPlayerStatus.SOUND_PLAYING Then
                LoadingProgress(ProgressBar_Sampler5, CInt(GetSamplerPositionPercent(9)), True, 100)
            End If

            If DJStudio.GetPlayerStatus(10) = enumPlayerStatus.SOUND_PLAYING Then
                LoadingProgress(ProgressBar_Sampler6, CInt(GetSamplerPositionPercent(10)), True, 100)
            End If

            If DJStudio.GetPlayerStatus(11) = enumPlayerStatus.SOUND_PLAYING Then
                LoadingProgress(ProgressBar_Sampler7, CInt(GetSamplerPositionPercent(11)), True, 100)
            End If

            If DJStudio.GetPlayerStatus(12) = enumPlayerStatus.SOUND_PLAYING Then
                LoadingProgress(ProgressBar_Sampler8, CInt(GetSamplerPositionPercent(12)), True, 100)
            End If

            If DJStudio.GetPlayerStatus(13) = enumPlayerStatus.SOUND_PLAYING Then
                LoadingProgress(ProgressBar_Sampler9, CInt(GetSamplerPositionPercent(13)), True, 100)
            End If

            If DJStudio.GetPlayerStatus(14) = enumPlayerStatus.SOUND_PLAYING Then
                LoadingProgress(ProgressBar_Sampler10, CInt(GetSamplerPositionPercent(14)), True, 100)
            End If

            If DJStudio.GetPlayerStatus(15) = enumPlayerStatus.SOUND_PLAYING Then
                LoadingProgress(ProgressBar_Sampler11, CInt(GetSamplerPositionPercent(15)), True, 100)
            End If

            If DJStudio.GetPlayerStatus(16) = enumPlayerStatus.SOUND_PLAYING Then
                LoadingProgress(ProgressBar_Sampler12, CInt(GetSamplerPositionPercent(16)), True, 100)
            End If

            If DJStudio.GetPlayerStatus(17) = enumPlayerStatus.SOUND_PLAYING Then
                LoadingProgress(ProgressBar_Sampler13, CInt(GetSamplerPositionPercent(17)), True, 100)
            End If

            If DJStudio.GetPlayerStatus(18) = enumPlayerStatus.SOUND_PLAYING Then
                LoadingProgress(ProgressBar_Sampler14, CInt(GetSamplerPositionPercent(18)), True, 100)
            End If

            If DJStudio.GetPlayerStatus(19) = enumPlayerStatus.SOUND_PLAYING Then
                LoadingProgress(ProgressBar_Sampler15, CInt(GetSamplerPositionPercent(19)), True, 100)
            End If

            If DJStudio.GetPlayerStatus(20) = enumPlayerStatus.SOUND_PLAYING Then
                LoadingProgress(ProgressBar_Sampler16, CInt(GetSamplerPositionPercent(20)), True, 100)
            End If

            If DJStudio.GetPlayerStatus(21) = enumPlayerStatus.SOUND_PLAYING Then
                LoadingProgress(ProgressBar_Sampler17, CInt(GetSamplerPositionPercent(21)), True, 100)
            End If

            If DJStudio.GetPlayerStatus(22) = enumPlayerStatus.SOUND_PLAYING Then
                LoadingProgress(ProgressBar_Sampler18, CInt(GetSamplerPositionPercent(22)), True, 100)
            End If

            If DJStudio.GetPlayerStatus(23) = enumPlayerStatus.SOUND_PLAYING Then
                LoadingProgress(ProgressBar_Sampler19, CInt(GetSamplerPositionPercent(23)), True, 100)
            End If

            If DJStudio.GetPlayerStatus(24) = enumPlayerStatus.SOUND_PLAYING Then
                LoadingProgress(ProgressBar_Sampler20, CInt(GetSamplerPositionPercent(24)), True, 100)
            End If

            If DJStudio.GetPlayerStatus(25) = enumPlayerStatus.SOUND_PLAYING Then
                LoadingProgress(ProgressBar_Sampler21, CInt(GetSamplerPositionPercent(25)), True, 100)
            End If

            If DJStudio.GetPlayerStatus(26) = enumPlayerStatus.SOUND_PLAYING Then
                LoadingProgress(ProgressBar_Sampler22, CInt(GetSamplerPositionPercent(26)), True, 100)
            End If

            If DJStudio.GetPlayerStatus(27) = enumPlayerStatus.SOUND_PLAYING Then
                LoadingProgress(ProgressBar_Sampler23, CInt(GetSamplerPositionPercent(27)), True, 100)
            End If

            If DJStudio.GetPlayerStatus(28) = enumPlayerStatus.SOUND_PLAYING Then
                LoadingProgress(ProgressBar_Sampler24, CInt(GetSamplerPositionPercent(28)), True, 100)
            End If

            If DJStudio.GetPlayerStatus(29) = enumPlayerStatus.SOUND_PLAYING Then
                LoadingProgress(ProgressBar_Sampler25, CInt(GetSamplerPositionPercent(29)), True, 100)
            End If

            If DJStudio.GetPlayerStatus(30) = enumPlayerStatus.SOUND_PLAYING Then
                LoadingProgress(ProgressBar_Sampler26, CInt(GetSamplerPositionPercent(30)), True, 100)
            End If

            If DJStudio.GetPlayerStatus(31) = enumPlayerStatus.SOUND_PLAYING Then
                LoadingProgress(ProgressBar_Sampler27, CInt(GetSamplerPositionPercent(31)), True, 100)
            End If

            If DJStudio.GetPlayerStatus(32) = enumPlayerStatus.SOUND_PLAYING Then
                LoadingProgress(ProgressBar_Sampler28, CInt(GetSamplerPositionPercent(32)), True, 100)
            End If

            If DJStudio.GetPlayerStatus(33) = enumPlayerStatus.SOUND_PLAYING Then
                LoadingProgress(ProgressBar_Sampler29, CInt(GetSamplerPositionPercent(33)), True, 100)
            End If

            If DJStudio.GetPlayerStatus(34) = enumPlayerStatus.SOUND_PLAYING Then
                LoadingProgress(ProgressBar_Sampler30, CInt(GetSamplerPositionPercent(34)), True, 100)
            End If

            If DJStudio.GetPlayerStatus(35) = enumPlayerStatus.SOUND_PLAYING Then
                LoadingProgress(ProgressBar_Sampler31, CInt(GetSamplerPositionPercent(35)), True, 100)
            End If

            If DJStudio.GetPlayerStatus(36) = enumPlayerStatus.SOUND_PLAYING Then
                LoadingProgress(ProgressBar_Sampler32, CInt(GetSamplerPositionPercent(36)), True, 100)
            End If

        Catch ex As Exception
            ' Any exception from the deck or sampler calls ends up here, and only its message is
            ' written to the log.
            LogsForm_Add(ex.Message & NEW_LINE)
        End Try

    End Sub


    ''' <summary>
    ''' Returns a sampler player's current position, read in the unit selected below. The caller
    ''' passes it straight to LoadingProgress as a value out of 100. nPlayerIndex is a Single and is
    ''' converted implicitly wherever an index is needed.
    ''' </summary>
    Private Function GetSamplerPositionPercent(nPlayerIndex As Single) As Double

        Try

            Dim POSITION As Double = 0.0
            ' DJStudio.ScaleUnits is one shared setting, so this change also affects any other
            ' position read made before the reset below.
            DJStudio.ScaleUnits = CType(4, enumScaleUnits)

            ' Loaded_File_Format is indexed by the player number itself, so samplers use its slots
            ' 5 to 36, just as the decks use slots 0 and 1.
            If Loaded_File_Format(nPlayerIndex) = "rec" Then
                DJStudio.DisplayVideoPlayer.PositionGet(nPlayerIndex, POSITION, False) ' fast
            Else
                DJStudio.SoundPositionGet(nPlayerIndex, POSITION, False) 'fast
            End If

            'Reset ScaleUnits
            DJStudio.ScaleUnits = enumScaleUnits.SCALE_MILLISECONDS

            ' The unit has already been put back to milliseconds by this point, so returning here
            ' leaves the shared setting as the deck code expects.
            Return POSITION


        Catch ex As Exception
            LogsForm_Add(ex.Message & " >GetSamplerPositionPercent" & NEW_LINE)

            ' On failure the progress bar is driven to 0 rather than left unchanged, and the error
            ' is logged with the function name added.
            Return 0

        End Try

    End Function

#End Region 'NO TOUCH

End Class
