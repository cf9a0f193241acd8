Imports DJMusicMixer

Public Class EngineTests

    <Fact>
    Public Sub DeckPlaysAWavToItsEndInTheWavsLength()
        Dim wav As String = WriteWav("engine_deck.wav", 1.5, 120)
        RunSta(Sub()
                   Using frm As FrmMain = ShowMainForm()
                       Dim doneAfter As Long = -1
                       Dim sw As New Stopwatch()
                       AddHandler frm.DJStudio.SoundDone, Sub(s, e) If e.nPlayerIndex = 0 Then doneAfter = sw.ElapsedMilliseconds
                       sw.Start()
                       Assert.True(Player(frm, "Load", wav, True))
                       Dim length As Double
                       FrmMain.SoundDurationGet(frm.DJStudio, 0, length, False)
                       Assert.Equal(1500.0, length, 0)
                       Pump(Function() doneAfter >= 0)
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
                       Pump(Function() False, 300)
                       Dim loopStart As Double
                       frm.DJStudio.SoundPositionGet(0S, loopStart, False)
                       CallMember(frm, "Loop_Play", 0, Global.DJMusicMixer.My.Resources.GlobalString.ComboBox3_Items_Beat, True)
                       Pump(Function() False, 1800)
                       Dim pos As Double
                       frm.DJStudio.SoundPositionGet(0S, pos, False)
                       Assert.Equal(AudioDjStudio.enumPlayerStatus.SOUND_PLAYING, frm.DJStudio.GetPlayerStatus(0S))
                       Assert.InRange(pos, loopStart - 30, loopStart + 530)
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub ClickTrackGetsItsTempoOnTheBpmLabel()
        Dim wav As String = WriteWav("engine_bpm.wav", 12, 126)
        RunSta(Sub()
                   Using frm As FrmMain = ShowMainForm()
                       Assert.True(Player(frm, "Load", wav, False))
                       Dim label As Control = frm.Controls.Find("Label_BPM_PLAYER1", True)(0)
                       Pump(Function() label.Text <> "")
                       Assert.Equal(126.0, Val(label.Text), 0)
                   End Using
               End Sub)
    End Sub

End Class
