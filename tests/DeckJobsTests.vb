Imports DJMusicMixer

Public Class DeckJobsTests

    ' A field of the engine stand-in's deck n (its Friend state).
    Private Shared Function DeckField(frm As FrmMain, n As Integer, field As String) As Object
        Dim deck As Object = CallMember(frm.DJStudio, "Deck", n)
        Return deck.GetType().GetField(field).GetValue(deck)
    End Function

    Private Shared Sub Press(ctrl As Control, button As MouseButtons)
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
                       engine.SoundDurationGet(0S, length, False)
                       engine.SeekSound(0S, length / 4)
                       Press(frm.Button_Cue3_PLAYER1, MouseButtons.Left)
                       Assert.Equal(length / 4, engine.CuePointsGetPos(0S, "3"), 3)
                       Assert.True(frm.PictureBox_CuePoint3_PLAYER1.Visible)
                       engine.SeekSound(0S, length * 3 / 4)
                       Press(frm.Button_Cue3_PLAYER1, MouseButtons.Left)
                       engine.SoundPositionGet(0S, pos, False)
                       Assert.Equal(length / 4, pos, 3)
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
                       Dim eq = CType(DeckField(frm, 0, "Eq"), Dictionary(Of Integer, Single))
                       frm.Knob_High_PLAYER1.Value = 6
                       frm.Knob_Mid_PLAYER1.Value = -4
                       Assert.Equal(6.0F, eq(12000))
                       Assert.Equal(-4.0F, eq(1500))
                       ' Filter 20: high and mid move to bands 0 and 9, bands 5 and 10 open, the rest shut.
                       frm.Knob_Filter_PLAYER1.Value = 20
                       Assert.Equal(6.0F, eq(100))
                       Assert.Equal(-4.0F, eq(5000))
                       Assert.Equal(43.0F, eq(1500))
                       Assert.Equal(30.0F, eq(6000))
                       Assert.Equal(-70.0F, eq(300))
                       Press(frm.Knob_High_PLAYER1, MouseButtons.Right)
                       Assert.Equal(0, frm.Knob_High_PLAYER1.Value)
                       Assert.Equal(0.0F, eq(12000))
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub PitchSliderSetsTheDecksPitchUnlessTempoLockIsOn()
        RunSta(Sub()
                   Using frm As FrmMain = ShowMainForm()
                       Dim pitch = Function() CSng(DeckField(frm, 0, "Pitch"))
                       frm.TrackBar_Pitch_PLAYER1.Value = 250
                       Assert.Equal(String.Format("Pitch: {0}%", 2.5F), frm.Label_PitchValue_PLAYER1.Text)
                       Assert.Equal(0.5F, pitch())
                       Press(frm.Button_TempoLock_PLAYER1, MouseButtons.Left)
                       Assert.True(DJMusicMixer.My.MySettingsProperty.Settings.TempoLock_PLAYER1)
                       frm.TrackBar_Pitch_PLAYER1.Value = 500
                       Assert.Equal(String.Format("Pitch: {0}%", 5.0F), frm.Label_PitchValue_PLAYER1.Text)
                       Assert.Equal(0.5F, pitch())
                       Press(frm.Button_TempoLock_PLAYER1, MouseButtons.Left)
                       Assert.False(DJMusicMixer.My.MySettingsProperty.Settings.TempoLock_PLAYER1)
                       Assert.Equal(1.0F, pitch())
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub SyncButtonPullsTheFasterDecksPitchDown()
        Dim fast As String = WriteWav("deck_sync_fast.wav", 8, 126)
        Dim slow As String = WriteWav("deck_sync_slow.wav", 8, 120)
        RunSta(Sub()
                   Using frm As FrmMain = ShowMainForm()
                       Assert.True(Player(frm, "Load", fast, False))
                       Assert.True(Player(frm, "Load", slow, False, 1S))
                       Pump(Function() frm.Label_BPM_PLAYER1.Text <> "" AndAlso frm.Label_BPM_PLAYER2.Text <> "")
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
                       Dim fx = Function() As Boolean
                                    Dim active As Boolean
                                    frm.DJStudio.Effects.GetEffectStatus(0, AudioDjStudio.enumDirectXEffects.DX_EFFECT_ECHO, active)
                                    Return active
                                End Function
                       Dim direction As AudioDjStudio.enumSoundDirections
                       CallMember(frm.Button_Effect2_PLAYER1, "OnClick", EventArgs.Empty)
                       Assert.True(fx())
                       CallMember(frm.Button_Effect2_PLAYER1, "OnClick", EventArgs.Empty)
                       Assert.False(fx())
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
                       Dim master As Short = engine.OutputDevice(0)
                       Assert.NotEqual(master, engine.OutputDevice(4))
                       Press(frm.Button_Monitor_PLAYER1, MouseButtons.Left)
                       Assert.Equal("Monitor ON", frm.Button_Monitor_PLAYER1.Text)
                       Assert.Equal(engine.OutputDevice(4), engine.OutputDevice(0))
                       Press(frm.Button_Monitor_PLAYER1, MouseButtons.Left)
                       Assert.Equal(master, engine.OutputDevice(0))
                   End Using
               End Sub)
    End Sub

End Class
