Imports DJMusicMixer

''' <summary>
''' Drives each deck's controls on the main form: cue, EQ, pitch, sync, effects, monitor, waveform,
''' pause, beats, loops and brake. It checks the results through engine calls or through deck fields
''' read by reflection.
''' </summary>
Public Class DeckJobsTests

    ' A field of the engine stand-in's deck n (its Friend state).
    Private Shared Function DeckField(frm As FrmMain, n As Integer, field As String) As Object
        ' Deck is invoked by reflection with index n (0 is PLAYER1, 1 is PLAYER2), and the named
        ' public field is then read from the returned object.
        Dim deck As Object = CallMember(frm.DJStudio, "Deck", n)
        Return deck.GetType().GetField(field).GetValue(deck)
    End Function

    Private Shared Sub Press(ctrl As Control, button As MouseButtons)
        ' OnMouseDown is the protected method that raises MouseDown, so calling it by name runs
        ' the control's handlers as a real single-click press at 0,0 would.
        CallMember(ctrl, "OnMouseDown", New MouseEventArgs(button, 1, 0, 0, 0))
    End Sub

    <Fact>
    Public Sub CueButtonSetsJumpsToAndRemovesACuePoint()
        Dim wav As String = WriteWav("deck_cue.wav", 4, 120)
        RunSta(Sub()
                   Using frm As FrmMain = ShowMainForm()
                       Dim engine As AudioDjStudio.AudioDjStudio = frm.DJStudio
                       Assert.True(Player(frm, "Load", wav, False))
                       Dim length, pos As Double
                       ' length comes back in the unit that SeekSound and CuePointsGetPos use. The
                       ' cue goes at a quarter of it, and the later seek goes to three quarters.
                       engine.SoundDurationGet(0S, length, False)
                       engine.SeekSound(0S, length / 4)
                       ' A left press on an empty cue 3 stores the current position as cue "3" and
                       ' shows its marker. The match is checked to 3 decimal places.
                       Press(frm.Button_Cue3_PLAYER1, MouseButtons.Left)
                       Assert.Equal(length / 4, engine.CuePointsGetPos(0S, "3"), 3)
                       Assert.True(frm.PictureBox_CuePoint3_PLAYER1.Visible)
                       engine.SeekSound(0S, length * 3 / 4)
                       ' A left press on a cue that is already set jumps to it, so the position
                       ' returns from 3/4 to 1/4 of the length.
                       Press(frm.Button_Cue3_PLAYER1, MouseButtons.Left)
                       engine.SoundPositionGet(0S, pos, False)
                       Assert.Equal(length / 4, pos, 3)
                       ' A right press removes the cue: the marker hides and key "3" is gone from
                       ' the deck's Cues dictionary.
                       Press(frm.Button_Cue3_PLAYER1, MouseButtons.Right)
                       Assert.False(frm.PictureBox_CuePoint3_PLAYER1.Visible)
                       Assert.False(CType(DeckField(frm, 0, "Cues"), Dictionary(Of String, Double)).ContainsKey("3"))
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub EqAndFilterKnobsSetTheDecksEqualizerGains()
        RunSta(Sub()
                   Using frm As FrmMain = ShowMainForm()
                       ' eq maps a band frequency to its gain. The high, mid and low knobs write
                       ' the 100, 1500 and 12000 bands in that order.
                       Dim eq = CType(DeckField(frm, 0, "Eq"), Dictionary(Of Integer, Single))
                       frm.Knob_High_PLAYER1.Value = 6
                       frm.Knob_Mid_PLAYER1.Value = -4
                       frm.Knob_Low_PLAYER1.Value = 3
                       Assert.Equal(6.0F, eq(100))
                       Assert.Equal(-4.0F, eq(1500))
                       Assert.Equal(3.0F, eq(12000))
                       ' Filter 20: high and mid move to bands 0 and 9, bands 5 and 10 open, the rest shut.
                       frm.Knob_Filter_PLAYER1.Value = 20
                       Assert.Equal(6.0F, eq(100))
                       Assert.Equal(-4.0F, eq(5000))
                       Assert.Equal(43.0F, eq(1500))
                       Assert.Equal(30.0F, eq(6000))
                       Assert.Equal(-70.0F, eq(300))
                       ' A right press resets the high knob to 0, and that reset also reaches the
                       ' equalizer band at 100.
                       Press(frm.Knob_High_PLAYER1, MouseButtons.Right)
                       Assert.Equal(0, frm.Knob_High_PLAYER1.Value)
                       Assert.Equal(0.0F, eq(100))
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub PitchSliderSetsTheDecksPitchUnlessTempoLockIsOn()
        RunSta(Sub()
                   Using frm As FrmMain = ShowMainForm()
                       ' pitch reads the deck's Pitch field on every call, so each later call sees
                       ' the current value.
                       Dim pitch = Function() CSng(DeckField(frm, 0, "Pitch"))
                       ' Slider 250 shows 2.5% on the label, one hundredth of the slider value,
                       ' and the deck's Pitch reads 0.5.
                       frm.TrackBar_Pitch_PLAYER1.Value = 250
                       Assert.Equal(String.Format("Pitch: {0}%", 2.5F), frm.Label_PitchValue_PLAYER1.Text)
                       Assert.Equal(0.5F, pitch())
                       ' Turning tempo lock on saves TempoLock_PLAYER1. While the lock is on,
                       ' moving the slider to 500 updates the label to 5% but leaves Pitch at 0.5.
                       Press(frm.Button_TempoLock_PLAYER1, MouseButtons.Left)
                       Assert.True(DJMusicMixer.My.MySettingsProperty.Settings.TempoLock_PLAYER1)
                       frm.TrackBar_Pitch_PLAYER1.Value = 500
                       Assert.Equal(String.Format("Pitch: {0}%", 5.0F), frm.Label_PitchValue_PLAYER1.Text)
                       Assert.Equal(0.5F, pitch())
                       ' Turning the lock off applies the slider to the deck again, and Pitch
                       ' becomes 1.0.
                       Press(frm.Button_TempoLock_PLAYER1, MouseButtons.Left)
                       Assert.False(DJMusicMixer.My.MySettingsProperty.Settings.TempoLock_PLAYER1)
                       Assert.Equal(1.0F, pitch())
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub SyncButtonPullsTheFasterDecksPitchDown()
        ' The two files differ only in the last WriteWav argument, 126 against 120. The first goes
        ' on deck 1 and the second on deck 2.
        Dim fast As String = WriteWav("deck_sync_fast.wav", 8, 126)
        Dim slow As String = WriteWav("deck_sync_slow.wav", 8, 120)
        RunSta(Sub()
                   Using frm As FrmMain = ShowMainForm()
                       Assert.True(Player(frm, "Load", fast, False))
                       Assert.True(Player(frm, "Load", slow, False, 1S))
                       ' Sync needs both tempos, so the test waits until both BPM labels have
                       ' text.
                       Pump(Function() frm.Label_BPM_PLAYER1.Text <> "" AndAlso frm.Label_BPM_PLAYER2.Text <> "")
                       ' Sync on deck 1 must move deck 1's slider and Pitch below zero while deck
                       ' 2's slider stays at 0.
                       CallMember(frm.Button_Sync_PLAYER1, "OnClick", EventArgs.Empty)
                       Assert.True(frm.TrackBar_Pitch_PLAYER1.Value < 0)
                       Assert.True(CSng(DeckField(frm, 0, "Pitch")) < 0)
                       Assert.Equal(0, frm.TrackBar_Pitch_PLAYER2.Value)
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub EffectButtonsSwitchTheDecksEffectOnAndOff()
        RunSta(Sub()
                   Using frm As FrmMain = ShowMainForm()
                       ' fx asks the engine whether the DirectX echo effect is active on deck 0.
                       Dim fx = Function() As Boolean
                                    Dim active As Boolean
                                    frm.DJStudio.Effects.GetEffectStatus(0, AudioDjStudio.enumDirectXEffects.DX_EFFECT_ECHO, active)
                                    Return active
                                End Function
                       Dim direction As AudioDjStudio.enumSoundDirections
                       ' Effect button 2 toggles echo: the first click turns it on and the second
                       ' turns it off.
                       CallMember(frm.Button_Effect2_PLAYER1, "OnClick", EventArgs.Empty)
                       Assert.True(fx())
                       CallMember(frm.Button_Effect2_PLAYER1, "OnClick", EventArgs.Empty)
                       Assert.False(fx())
                       ' Effect button 8 sets deck 0's playback direction to backward.
                       CallMember(frm.Button_Effect8_PLAYER1, "OnClick", EventArgs.Empty)
                       frm.DJStudio.Effects.GetReverseStatus(0, direction)
                       Assert.Equal(AudioDjStudio.enumSoundDirections.SOUND_DIRECTION_BACKWARD, direction)
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub MonitorButtonSendsTheDeckToTheMonitorDeviceAndBack()
        RunSta(Sub()
                   Using frm As FrmMain = ShowMainForm()
                       Dim engine As AudioDjStudio.AudioDjStudio = frm.DJStudio
                       ' The master device is saved so its return can be checked. Device 4 must
                       ' differ from it at the start, or moving deck 0 to device 4 could not be
                       ' seen.
                       Dim master As Short = engine.OutputDevice(0)
                       Assert.NotEqual(master, engine.OutputDevice(4))
                       ' The first press moves deck 0 to device 4 and relabels the button. A
                       ' second press puts the saved master device back.
                       Press(frm.Button_Monitor_PLAYER1, MouseButtons.Left)
                       Assert.Equal("Monitor ON", frm.Button_Monitor_PLAYER1.Text)
                       Assert.Equal(engine.OutputDevice(4), engine.OutputDevice(0))
                       Press(frm.Button_Monitor_PLAYER1, MouseButtons.Left)
                       Assert.Equal(master, engine.OutputDevice(0))
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub CoveredMp3ShowsItsCoverAndArtistOnTheDeck()
        Dim mp3 As String = WriteMp3("deck_covered.mp3")
        Dim jpg As String = Path.Combine(Path.GetTempPath(), "deck_cover.jpg")
        ' A red 40x40 JPEG is written to embed as the cover picture.
        Using bmp As New Bitmap(40, 40)
            Graphics.FromImage(bmp).Clear(Color.Red)
            bmp.Save(jpg, Imaging.ImageFormat.Jpeg)
        End Using
        ' TagLib writes the artist and the picture into the MP3 before the form starts.
        Using tagged = TagLib.File.Create(mp3)
            tagged.Tag.Performers = {"The Artist"}
            tagged.Tag.Pictures = {New TagLib.Picture(jpg)}
            tagged.Save()
        End Using
        RunSta(Sub()
                   Using frm As FrmMain = ShowMainForm()
                       ' The file goes on deck 2 (index 1S). The artist label fills in after the
                       ' load, so the test waits for it before checking the label and the cover.
                       Assert.True(Player(frm, "Load", mp3, False, 1S))
                       Pump(Function() frm.Label_Artist_PLAYER2.Text <> "")
                       Assert.Equal("The Artist", frm.Label_Artist_PLAYER2.Text)
                       Assert.NotNull(frm.PictureBox_Cover_PLAYER2.Image)
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub LoadedDeckShowsItsFullWaveformBeforePlay()
        Dim wav As String = WriteWav("deck_wave.wav", 4, 120)
        RunSta(Sub()
                   Using frm As FrmMain = ShowMainForm()
                       Dim box As PictureBox = frm.PictureBox_FullWave_PLAYER1
                       ' lit copies the full-wave box from the screen and counts the columns whose
                       ' middle-row pixel is not black. A count above zero means a waveform was
                       ' drawn.
                       Dim lit = Function() As Integer
                                     Dim r As Rectangle = box.RectangleToScreen(box.ClientRectangle)
                                     Using shot As New Bitmap(r.Width, r.Height)
                                         Graphics.FromImage(shot).CopyFromScreen(r.Location, Point.Empty, r.Size)
                                         Return Enumerable.Range(0, r.Width).Count(Function(x) shot.GetPixel(x, r.Height \ 2).ToArgb() <> Color.Black.ToArgb())
                                     End Using
                                 End Function
                       ' Loaded with False, the deck must draw its waveform while its status stays
                       ' stopped.
                       Assert.True(Player(frm, "Load", wav, False))
                       Pump(Function() lit() > 0)
                       Assert.True(lit() > 0)
                       Assert.Equal(AudioDjStudio.enumPlayerStatus.SOUND_STOPPED, frm.DJStudio.GetPlayerStatus(0S))
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub PauseHoldsPlayResumesAndASecondPauseStopsOnBothDecks()
        Dim wav As String = WriteWav("deck_pause.wav", 8, 120)
        RunSta(Sub()
                   Using frm As FrmMain = ShowMainForm()
                       Dim engine As AudioDjStudio.AudioDjStudio = frm.DJStudio
                       ' The same sequence runs on deck 0 and deck 1. play and pause pick that
                       ' deck's buttons.
                       For Each n As Short In {0S, 1S}
                           Dim play As Button = If(n = 0, frm.Button_Play_PLAYER1, frm.Button_Play_PLAYER2)
                           Dim pause As Button = If(n = 0, frm.Button_Pause_PLAYER1, frm.Button_Pause_PLAYER2)
                           Dim pos As Double, held As Double
                           Assert.True(Player(frm, "Load", wav, False, n))
                           CallMember(play, "OnClick", EventArgs.Empty)
                           ' Letting 300 ms pass before pausing means the held position is above
                           ' zero.
                           Pump(Function() False, 300)
                           CallMember(pause, "OnClick", EventArgs.Empty)
                           Assert.Equal(AudioDjStudio.enumPlayerStatus.SOUND_PAUSED, engine.GetPlayerStatus(n))
                           engine.SoundPositionGet(n, held, False)
                           Assert.True(held > 0)
                           ' Play from pause resumes at or after the held position and does not
                           ' restart at zero.
                           CallMember(play, "OnClick", EventArgs.Empty)
                           Assert.Equal(AudioDjStudio.enumPlayerStatus.SOUND_PLAYING, engine.GetPlayerStatus(n))
                           engine.SoundPositionGet(n, pos, False)
                           Assert.True(pos >= held)
                           ' Two pauses in a row move the deck from playing to paused to stopped.
                           ' Play then starts it again.
                           CallMember(pause, "OnClick", EventArgs.Empty)
                           CallMember(pause, "OnClick", EventArgs.Empty)
                           Assert.Equal(AudioDjStudio.enumPlayerStatus.SOUND_STOPPED, engine.GetPlayerStatus(n))
                           CallMember(play, "OnClick", EventArgs.Empty)
                           Assert.Equal(AudioDjStudio.enumPlayerStatus.SOUND_PLAYING, engine.GetPlayerStatus(n))
                           ' The deck is stopped before the loop moves on, so it is not left
                           ' playing.
                           engine.StopSound(n)
                       Next
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub BeatBoxesLightInTurnAndAClickJumpsToThatBeat()
        Dim wav As String = WriteWav("deck_beats.wav", 8, 120)
        RunSta(Sub()
                   Using frm As FrmMain = ShowMainForm()
                       Dim engine As AudioDjStudio.AudioDjStudio = frm.DJStudio
                       ' The four beat boxes of deck 1. A lit box has a DodgerBlue back color.
                       Dim boxes As Label() = {frm.Label_Beat1_PLAYER1, frm.Label_Beat2_PLAYER1, frm.Label_Beat3_PLAYER1, frm.Label_Beat4_PLAYER1}
                       Dim seen As New List(Of Integer)
                       Assert.True(Player(frm, "Load", wav, False))
                       Pump(Function() frm.Panel_PLAYER1.Enabled AndAlso frm.Label_BPM_PLAYER1.Text <> "")
                       ' The grid of a WAV track runs to the track's end (8000 ms), not to the playhead.
                       Dim beats = Function() frm.ListBox_Beats_PLAYER1.Items.Cast(Of Object)().Select(Function(i) CStr(i)).ToArray()
                       ' Val reads the leading number of an item such as 500_1, so the last beat's
                       ' time must be at least 8000 ms.
                       Assert.True(Val(beats().Last()) >= 8000)
                       Assert.True(Player(frm, "Play", "", False))
                       ' Each change of the lit index is recorded, repeats are skipped, and
                       ' recording ends once five changes are seen or after 4000 ms.
                       Pump(Function()
                                Dim lit As Integer = Array.FindIndex(boxes, Function(b) b.BackColor = Color.DodgerBlue)
                                If lit >= 0 AndAlso (seen.Count = 0 OrElse seen.Last() <> lit) Then seen.Add(lit)
                                Return seen.Count >= 5
                            End Function, 4000)
                       Assert.Equal(5, seen.Count)
                       For i As Integer = 1 To 4
                           ' Each lit index is the previous one plus one, modulo 4; for example, 3
                           ' is followed by 0.
                           Assert.Equal((seen(i - 1) + 1) Mod 4, seen(i))
                       Next
                       ' Box 3 keeps where its beat lit: a beat of 500 ms past the first one.
                       Dim beat3 As Double = CDbl(frm.Label_Beat3_PLAYER1.Tag)
                       ' beat3 must lie within 100 ms of a multiple of 500. For example, 1510
                       ' rounds to 1500 and is off by 10.
                       Assert.InRange(Math.Abs(beat3 - 500 * Math.Round(beat3 / 500)), 0, 100)
                       Assert.True(beat3 > 600)
                       ' Pressing box 3 seeks to the time in its Tag. The position may read up to
                       ' 100 ms later because playback continues.
                       Press(frm.Label_Beat3_PLAYER1, MouseButtons.Left)
                       Dim pos As Double
                       engine.SoundPositionGet(0S, pos, False)
                       Assert.InRange(pos, beat3, beat3 + 100)
                       ' Over twenty detected beats: one too close to the beat before it is dropped, and the beats after it are kept.
                       frm.ListBox_Beats_PLAYER1.Items.Clear()
                       ' This gives 24 beats at 500, 1000, ..., 12000, plus 1020, all sorted, so
                       ' 1020 sits 20 ms after 1000.
                       frm.ListBox_Beats_PLAYER1.Items.AddRange(Enumerable.Range(1, 24).Select(Function(b) CObj(b * 500)).Concat({CObj(1020)}).OrderBy(Function(b) CInt(b)).ToArray())
                       ' ShowBeatVerticalLines rewrites the list for deck 0. Each kept time gets
                       ' an index suffix, as in 500_1.
                       CallMember(frm, "ShowBeatVerticalLines", 0, frm.ListBox_Beats_PLAYER1)
                       Assert.Equal({"500_1", "1000_2", "1500_3", "2000_4"}, beats().Take(4))
                       ' Dropping 1020 leaves the 24 beats at 500 ms steps.
                       Assert.Equal(24, beats().Length)
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub LoopInOutAndBounceButtonsLoopTheirLengths()
        Dim wav As String = WriteWav("deck_loop.wav", 10, 120)
        RunSta(Sub()
                   Using frm As FrmMain = ShowMainForm()
                       Dim engine As AudioDjStudio.AudioDjStudio = frm.DJStudio
                       ' range reads the deck's RangeStart and RangeEnd fields as a pair.
                       Dim range = Function() New Double() {CDbl(DeckField(frm, 0, "RangeStart")), CDbl(DeckField(frm, 0, "RangeEnd"))}
                       Assert.True(Player(frm, "Load", wav, False))
                       Pump(Function() frm.Panel_PLAYER1.Enabled AndAlso frm.Label_BPM_PLAYER1.Text <> "")
                       ' Play followed by Pause leaves the deck paused, so the seeks below set the
                       ' position without it moving on.
                       Assert.True(Player(frm, "Play", "", False))
                       Assert.True(Player(frm, "Pause", "", False))
                       engine.SeekSound(0S, 2000)
                       Pump(Function() False, 300)
                       ' Loop in at 2000 and loop out at 4000 must give a range of exactly those
                       ' two positions. The 300 ms waits come after each seek.
                       CallMember(frm.Button_LoopIn_PLAYER1, "OnClick", EventArgs.Empty)
                       engine.SeekSound(0S, 4000)
                       Pump(Function() False, 300)
                       CallMember(frm.Button_LoopOut_PLAYER1, "OnClick", EventArgs.Empty)
                       Assert.Equal({2000.0, 4000.0}, range())
                       Press(frm.Button_LoopOnOff_PLAYER1, MouseButtons.Left)
                       engine.SeekSound(0S, 5100)
                       Pump(Function() False, 300)
                       ' Bounce 1 pressed at 5100 gives the range 5000 to 5500: the start falls
                       ' back to 5000, and one beat is 500 ms long.
                       Press(frm.Button_LoopBounce1_PLAYER1, MouseButtons.Left)
                       Assert.Equal({5000.0, 5500.0}, range())
                       ' Bounce 1 is released before bounce 4 is pressed. Bounce 4 from the same
                       ' position gives the range 5000 to 7000, 2000 ms.
                       CallMember(frm.Button_LoopBounce1_PLAYER1, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
                       Press(frm.Button_LoopBounce4_PLAYER1, MouseButtons.Left)
                       Assert.Equal({5000.0, 7000.0}, range())
                       CallMember(frm.Button_LoopBounce4_PLAYER1, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
                       ' Loop plus makes the loop on/off button's text end in "(1)".
                       Press(frm.Button_LoopPlus_PLAYER1, MouseButtons.Left)
                       Assert.EndsWith("(1)", frm.Button_LoopOnOff_PLAYER1.Text)
                       For i As Integer = 1 To 4
                           ' Deck 2's loop minus is pressed four times. Its color is then forced
                           ' to black, and a fifth press must turn it red.
                           Press(frm.Button_LoopMinus_PLAYER2, MouseButtons.Left)
                       Next
                       frm.Button_LoopMinus_PLAYER2.BackColor = Color.Black
                       Press(frm.Button_LoopMinus_PLAYER2, MouseButtons.Left)
                       Assert.Equal(Color.Red, frm.Button_LoopMinus_PLAYER2.BackColor)
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub CueMarkerOnDeckBJumpsToItsCue()
        Dim wav As String = WriteWav("deck_cue_b.wav", 4, 120)
        RunSta(Sub()
                   Using frm As FrmMain = ShowMainForm()
                       Dim engine As AudioDjStudio.AudioDjStudio = frm.DJStudio
                       Dim length, pos As Double
                       Assert.True(Player(frm, "Load", wav, False, 1S))
                       engine.SoundDurationGet(1S, length, False)
                       engine.SeekSound(1S, length / 4)
                       Press(frm.Button_Cue3_PLAYER2, MouseButtons.Left)
                       engine.SeekSound(1S, length * 3 / 4)
                       ' Pressing cue marker 3 of deck 2, not the cue button, jumps deck 2 back to
                       ' the quarter position where cue 3 was set.
                       Press(frm.PictureBox_CuePoint3_PLAYER2, MouseButtons.Left)
                       engine.SoundPositionGet(1S, pos, False)
                       Assert.Equal(length / 4, pos, 3)
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub BrakeOnDeckBStopsDeckBOnly()
        Dim wav As String = WriteWav("deck_brake.wav", 10, 120)
        RunSta(Sub()
                   Using frm As FrmMain = ShowMainForm()
                       Dim engine As AudioDjStudio.AudioDjStudio = frm.DJStudio
                       ' Both decks play the same file. Effect button 12 on deck 2 must leave deck
                       ' 2 paused and deck 1 playing.
                       Assert.True(Player(frm, "Load", wav, True))
                       Assert.True(Player(frm, "Load", wav, True, 1S))
                       CallMember(frm.Button_Effect12_PLAYER2, "OnClick", EventArgs.Empty)
                       ' Deck 2 may take a while to leave the playing state, so the test waits for
                       ' the change before checking both statuses.
                       Pump(Function() engine.GetPlayerStatus(1S) <> AudioDjStudio.enumPlayerStatus.SOUND_PLAYING)
                       Assert.Equal(AudioDjStudio.enumPlayerStatus.SOUND_PAUSED, engine.GetPlayerStatus(1S))
                       Assert.Equal(AudioDjStudio.enumPlayerStatus.SOUND_PLAYING, engine.GetPlayerStatus(0S))
                   End Using
               End Sub)
    End Sub

End Class
