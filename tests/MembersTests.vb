Imports DJMusicMixer

Public Class MembersTests

    <Fact>
    Public Sub PlayerLoadsPlaysPausesAndStopsADeck()
        Dim wav As String = WriteWav("members_deck.wav", 1, 120)
        RunSta(Sub()
                   Using frm As FrmMain = ShowMainForm()
                       ' Every call targets deck 0 and passes False as the last argument to
                       ' Player.
                       Dim deck = Function(fn As String, file As String) Player(frm, fn, file, False)
                       Dim engine As AudioDjStudio.AudioDjStudio = frm.DJStudio
                       ' Loading a path that does not exist must make Player return False before
                       ' the real load.
                       Assert.False(deck("Load", wav & ".missing"))
                       Assert.True(deck("Load", wav))
                       Assert.True(deck("Play", ""))
                       Assert.Equal(AudioDjStudio.enumPlayerStatus.SOUND_PLAYING, engine.GetPlayerStatus(0S))
                       Assert.True(deck("Pause", ""))
                       Assert.Equal(AudioDjStudio.enumPlayerStatus.SOUND_PAUSED, engine.GetPlayerStatus(0S))
                       ' PauseResume toggles back from SOUND_PAUSED to SOUND_PLAYING, checked
                       ' against the engine's own status after each call.
                       Assert.True(deck("PauseResume", ""))
                       Assert.Equal(AudioDjStudio.enumPlayerStatus.SOUND_PLAYING, engine.GetPlayerStatus(0S))
                       Assert.True(deck("StopPlayer", ""))
                       Assert.Equal(AudioDjStudio.enumPlayerStatus.SOUND_STOPPED, engine.GetPlayerStatus(0S))
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub ActivationDialogRefusesACodeAndTheProgramStaysNotActivated()
        RunSta(Sub()
                   Dim frm As New FrmActivate()
                   frm.Show()
                   ' The entered code must be refused. The test checks that the form leaves the
                   ' program not activated and the code box enabled again.
                   frm.TextBox_Code.Text = "ABCDE12345FGHIJ"
                   Dim messageShown As Boolean = False
                   Dim closer As New System.Windows.Forms.Timer With {.Interval = 100}
                   AddHandler closer.Tick, Sub()
                                               ' ToList copies the open message boxes before any is
                                               ' closed, because closing a form changes
                                               ' Application.OpenForms while it is being
                                               ' enumerated.
                                               For Each box As FrmMessageBox In Application.OpenForms.OfType(Of FrmMessageBox)().ToList()
                                                   messageShown = True
                                                   box.Close()
                                               Next
                                           End Sub
                   closer.Start()
                   ' The refusal message opens during the click, so the timer's ticks close it
                   ' from inside that call. Stopping the timer right after keeps it from closing
                   ' later boxes.
                   frm.Button_Activate.PerformClick()
                   closer.Stop()
                   Assert.True(messageShown)
                   ' Both ways to read the license state, the function IsAppActivated and
                   ' App_IsActivated, must show the code did not activate the program.
                   Assert.NotEqual(Activate.LicenseReportType.Activated, Activate.IsAppActivated())
                   Assert.NotEqual(Activate.LicenseReportType.Activated, Activate.App_IsActivated)
                   Assert.True(frm.TextBox_Code.Enabled)
                   frm.Dispose()
               End Sub)
    End Sub

    <Fact>
    Public Sub GetErrorTextMapsEngineCodes()
        ' Engine error codes are passed as plain integers and cast to the enum, so values such as
        ' -100 can be tried.
        Dim text = Function(code As Integer) GetErrorText(CType(code, AudioDjStudio.enumErrorCodes))
        Assert.NotEqual("", text(-1))
        Assert.NotEqual("", text(-100))
        Assert.NotEqual(text(-1), text(-100))
        ' Code 0 is not an error and maps to an empty text. -1 and -100 must each map to a
        ' different, non-empty text.
        Assert.Equal("", text(0))
    End Sub

End Class
