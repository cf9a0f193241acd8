Imports DJMusicMixer

Public Class EngineTests

    <Fact>
    Public Sub DeckPlaysAWavToItsEndInTheWavsLength()
        Dim wav As String = WriteWav("engine_deck.wav", 1.5, 120)
        RunSta(Sub()
                   Using frm As FrmMain = ShowMainForm()
                       Dim doneAfter As Long = -1
                       Dim sw As New Stopwatch()
                       ' SoundDone is filtered to player 0, the first deck, so events from other
                       ' players cannot end the wait.
                       AddHandler frm.DJStudio.SoundDone, Sub(s, e) If e.nPlayerIndex = 0 Then doneAfter = sw.ElapsedMilliseconds
                       ' The stopwatch starts before Load, so doneAfter includes the loading time.
                       ' That is why the window runs up to 2000 ms above a 1500 ms sound.
                       sw.Start()
                       Assert.True(Player(frm, "Load", wav, True))
                       Dim length As Double
                       FrmMain.SoundDurationGet(frm.DJStudio, 0, length, False)
                       ' The WAV was written 1.5 s long, so the reported duration must be 1500 ms
                       ' to the nearest unit.
                       Assert.Equal(1500.0, length, 0)
                       Pump(Function() doneAfter >= 0)
                       ' The lower bound of 1450 ms lets the end come at most 50 ms early, which
                       ' shows the deck played the whole file at normal speed.
                       Assert.InRange(doneAfter, 1450L, 2000L)
                       Assert.Equal(AudioDjStudio.enumPlayerStatus.SOUND_STOPPED, frm.DJStudio.GetPlayerStatus(0S))
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub BeatLoopKeepsTheDeckInsideTheLoop()
        Dim wav As String = WriteWav("engine_loop.wav", 4, 120)
        RunSta(Sub()
                   Using frm As FrmMain = ShowMainForm()
                       Assert.True(Player(frm, "Load", wav, True))
                       ' The deck plays about 300 ms before the loop so that the loop start is a
                       ' non-zero position.
                       Pump(Function() False, 300)
                       Dim loopStart As Double
                       frm.DJStudio.SoundPositionGet(0S, loopStart, False)
                       ' Loop_Play is called for deck 0 with the beat length. At 120 BPM a beat
                       ' lasts 500 ms.
                       CallMember(frm, "Loop_Play", 0, Global.DJMusicMixer.My.Resources.GlobalString.ComboBox3_Items_Beat, True)
                       Pump(Function() False, 1800)
                       Dim pos As Double
                       frm.DJStudio.SoundPositionGet(0S, pos, False)
                       Assert.Equal(AudioDjStudio.enumPlayerStatus.SOUND_PLAYING, frm.DJStudio.GetPlayerStatus(0S))
                       ' After 1.8 s, more than three loop lengths, the position must still lie in
                       ' [start, start + 500 ms], plus 30 ms of slack on each side.
                       Assert.InRange(pos, loopStart - 30, loopStart + 530)
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub ClickTrackGetsItsTempoOnTheBpmLabel()
        ' The 12 s click track is written at 126 BPM. Load is called with False, the one change
        ' from the playing cases, and the label must still get the tempo.
        Dim wav As String = WriteWav("engine_bpm.wav", 12, 126)
        RunSta(Sub()
                   Using frm As FrmMain = ShowMainForm()
                       Assert.True(Player(frm, "Load", wav, False))
                       Dim label As Control = frm.Controls.Find("Label_BPM_PLAYER1", True)(0)
                       ' The BPM label starts empty and is filled once detection ends, so the wait
                       ' is for any text.
                       Pump(Function() label.Text <> "")
                       Assert.Equal(126.0, Val(label.Text), 0)
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub PitchSliderSetsTheSpeedAndBpmThatSyncMatches()
        Dim slow As String = WriteWav("engine_tempo120.wav", 8, 120)
        Dim fast As String = WriteWav("engine_tempo128.wav", 8, 128)
        RunSta(Sub()
                   Using frm As FrmMain = ShowMainForm()
                       Assert.True(Player(frm, "Load", slow, False))
                       Assert.True(Player(frm, "Load", fast, False, 1S))
                       Pump(Function() frm.Label_BPM_PLAYER1.Text <> "" AndAlso frm.Label_BPM_PLAYER2.Text <> "")
                       Dim volume As Single = frm.DJStudio.GetPlayerVolume(0, AudioDjStudio.enumVolumeScales.SCALE_LINEAR)
                       ' The pitch slider counts in hundredths of a percent. 500 is +5 %, a speed
                       ' factor of 1.05.
                       frm.TrackBar_Pitch_PLAYER1.Value = 500
                       ' TimerHighRes_Tick is called directly so the labels update at once instead
                       ' of waiting for the timer.
                       CallMember(frm, "TimerHighRes_Tick", frm, EventArgs.Empty)
                       ' Remaining time scales with the speed: 8000 ms / 1.05 ≈ 7619 ms. The BPM
                       ' becomes 120 × 1.05 = 126.
                       Assert.Equal(8000 / 1.05, Val(frm.Label_RemainTime_PLAYER1.Tag), 0)
                       Assert.Equal(126.0, Val(frm.Label_BPM_PLAYER1.Text), 1)
                       ' Pitch must change only speed and tempo. The deck's volume stays exactly
                       ' what it was.
                       Assert.Equal(volume, frm.DJStudio.GetPlayerVolume(0, AudioDjStudio.enumVolumeScales.SCALE_LINEAR))
                       frm.TrackBar_Pitch_PLAYER1.Value = 0
                       ' Sync on B matches B's 128 BPM to A's 120: 120 / 128 = 0.9375, a -6.25 %
                       ' pitch, or about -625 on the slider, inside [-630, -600].
                       CallMember(frm.Button_Sync_PLAYER2, "OnClick", EventArgs.Empty)
                       Assert.InRange(Val(frm.Label_BPM_PLAYER2.Text), 119.0, 121.0)
                       Assert.InRange(frm.TrackBar_Pitch_PLAYER2.Value, -630, -600)
                       ' The other way, A climbs towards 128 until its slider meets the range limit (6 %).
                       frm.TrackBar_Pitch_PLAYER2.Value = 0
                       CallMember(frm.Button_Sync_PLAYER1, "OnClick", EventArgs.Empty)
                       Assert.Equal(frm.TrackBar_Pitch_PLAYER1.MaxValue, frm.TrackBar_Pitch_PLAYER1.Value)
                       ' Matching 120 to 128 needs +6.67 %, beyond the slider. The pitch stops at
                       ' MaxValue and the BPM is 120 × (1 + MaxValue / 10000).
                       Assert.Equal(120.0 * (1 + frm.TrackBar_Pitch_PLAYER1.MaxValue / 10000), Val(frm.Label_BPM_PLAYER1.Text), 1)
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub DeckClockStopsAtTheTrackEnd()
        Dim wav As String = WriteWav("engine_end.wav", 1, 120)
        RunSta(Sub()
                   Using frm As FrmMain = ShowMainForm()
                       Dim done As Boolean = False
                       ' OrElse latches done, so a later SoundDone from another player cannot
                       ' reset it to False.
                       AddHandler frm.DJStudio.SoundDone, Sub(s, e) done = done OrElse e.nPlayerIndex = 0
                       Assert.True(Player(frm, "Load", wav, True))
                       Pump(Function() done)
                       ' The extra 500 ms give the deck time after SoundDone, so the tick below
                       ' sees the final state and not one in passing.
                       Pump(Function() False, 500)
                       CallMember(frm, "TimerHighRes_Tick", frm, EventArgs.Empty)
                       ' Once the track has ended, the elapsed clock must read zero and not stay
                       ' at the end time.
                       Assert.Equal("00:00.00", frm.Label_ElapsedTime_PLAYER1.Text)
                       Assert.True(Player(frm, "Play", "", False))
                       Pump(Function() False, 300)
                       Dim pos As Double
                       frm.DJStudio.SoundPositionGet(0S, pos, False)
                       Assert.Equal(AudioDjStudio.enumPlayerStatus.SOUND_PLAYING, frm.DJStudio.GetPlayerStatus(0S))
                       ' Playing again after the end starts over from the beginning. About 300 ms
                       ' later the position must lie in 200–700 ms, not near the 1000 ms end.
                       Assert.InRange(pos, 200.0, 700.0)
                   End Using
               End Sub)
    End Sub

End Class
