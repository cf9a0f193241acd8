Imports System.Text.RegularExpressions
Imports DJMusicMixer

''' <summary>
''' Drives the main form and its app-level dialogs through buttons, menus and handler calls. It
''' checks panel switching, video mixer layer state, clock modes, the update check, the closing
''' prompt, message box results and values that must survive a restart.
''' </summary>
Public Class AppJobsTests


    '// Runs action while a timer presses the button tagged pressTag in every message box shown; returns their texts.
    Private Shared Function PressInMessageBoxes(pressTag As String, action As Action) As List(Of String)
        ' pressed keeps each box already handled, so a box that is still visible on the next tick
        ' is neither clicked nor recorded a second time.
        Dim pressed As New List(Of FrmMessageBox), texts As New List(Of String)
        ' A Windows Forms timer ticks on the UI thread, so its handler still runs while action is
        ' blocked inside the message loop of a modal box. At a 50 ms interval, each box is
        ' answered soon after it appears.
        Using timer As New System.Windows.Forms.Timer With {.Interval = 50}
            AddHandler timer.Tick, Sub()
                                       ' ToArray takes a snapshot of the matching forms before any
                                       ' click, because a click closes a box and changes
                                       ' Application.OpenForms while the loop is still running.
                                       For Each box As FrmMessageBox In Application.OpenForms.OfType(Of FrmMessageBox)().Where(Function(b) b.Visible AndAlso Not pressed.Contains(b)).ToArray()
                                           pressed.Add(box)
                                           texts.Add(box.Label_Msg.Text)
                                           ' First throws when no button in the box's
                                           ' FlowLayoutPanel1 has a Tag equal to pressTag, so
                                           ' asking for a button the box does not offer gives an
                                           ' exception instead of a silent pass.
                                           box.FlowLayoutPanel1.Controls.OfType(Of Button)().First(Function(b) CStr(b.Tag) = pressTag).PerformClick()
                                       Next
                                   End Sub
            ' The timer must start before action runs, because a modal box opened by action does
            ' not return until the timer presses one of its buttons.
            timer.Start()
            action()
        End Using
        ' The texts are in the order the boxes were first seen. Leaving the Using block disposes
        ' the timer and stops it, so no late tick can add to the list after it is returned.
        Return texts
    End Function

    '// The video mixer stand-in's state of the main form's mixer.
    Private Shared Function Mixer(frm As FrmMain) As Object
        ' DisplayVideoMixer is read from the engine, then M is invoked on it by reflection with
        ' the form's m_VideoMixerUniqueID as its only argument. The tests below read the returned
        ' object's fields by name.
        Dim vm As Object = frm.DJStudio.DisplayVideoMixer
        Return vm.GetType().GetMethod("M", Flags).Invoke(vm, New Object() {frm.m_VideoMixerUniqueID})
    End Function

    <Fact>
    Public Sub ViewButtonsShowTheirPanels()
        RunSta(Sub()
                   Using frm As FrmMain = ShowMainForm()
                       frm.Button_Center_Video.PerformClick()
                       Assert.True(frm.Panel_Video.Visible)
                       Assert.False(frm.Panel_Mixer.Visible)
                       ' Only the recorder click goes through AnswerModals, with DialogResult.OK
                       ' as the answer.
                       AnswerModals(frm, DialogResult.OK, Sub() frm.Button_Center_Recorder.PerformClick())
                       Assert.True(frm.Panel_Recorder.Visible)
                       Assert.False(frm.Panel_Video.Visible)
                       frm.Button_Center_Player.PerformClick()
                       Assert.True(frm.Panel_Mixer.Visible)
                       Assert.False(frm.Panel_Recorder.Visible)
                       frm.Button_Tab2.PerformClick()
                       Assert.True(frm.Panel_Sampler.Visible)
                       Assert.False(frm.Panel_PlayList.Visible)
                       frm.Button_Tab1.PerformClick()
                       Assert.True(frm.Panel_PlayList.Visible)
                       Assert.False(frm.Panel_Sampler.Visible)
                       ' Player tabs work per deck: tab 3 on deck 1 replaces the Cue panel with
                       ' Loop, and tab 2 on deck 2 replaces the Loop panel with Effects.
                       frm.Button_PlayerTab3_PLAYER1.PerformClick()
                       Assert.True(frm.Panel_Loop_PLAYER1.Visible)
                       Assert.False(frm.Panel_Cue_PLAYER1.Visible)
                       frm.Button_PlayerTab2_PLAYER2.PerformClick()
                       Assert.True(frm.Panel_Effects_PLAYER2.Visible)
                       Assert.False(frm.Panel_Loop_PLAYER2.Visible)
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub VideoCrossfaderSetsTheMixerLayerAlphasAndAutoFadesToTheEnd()
        RunSta(Sub()
                   Using frm As FrmMain = ShowMainForm()
                       ' alpha is the mixer state's Alpha dictionary, keyed by layer 0 and layer
                       ' 1. The later asserts read this same reference, so they rely on the
                       ' crossfader writing into that dictionary in place.
                       Dim alpha = CType(Mixer(frm).GetType().GetField("Alpha").GetValue(Mixer(frm)), Dictionary(Of Integer, Integer))
                       ' Fully left, at -100, layer 0 gets alpha 0 and layer 1 gets alpha 100.
                       frm.TrackBar_VideoCrossFade.Value = -100
                       Assert.Equal({0, 100}, {alpha(0), alpha(1)})
                       ' Starting at 96 leaves only a short distance to fade. The click handler of
                       ' position label 1 is then called with label 2 as its sender.
                       frm.TrackBar_VideoCrossFade.Value = 96
                       CallMember(frm, "Label_VideoPosition1_Click", frm.Controls.Find("Label_VideoPosition2", True)(0), EventArgs.Empty)
                       ' The slider must reach 100 within 3000 ms. At that point the alphas are
                       ' the reverse of the -100 case: 100 for layer 0 and 0 for layer 1.
                       Pump(Function() frm.TrackBar_VideoCrossFade.Value = 100, 3000)
                       Assert.Equal({100, 0}, {alpha(0), alpha(1)})
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub OsdDialogEnablesTheMixerOverlayAndAlignsItsPicture()
        RunSta(Sub()
                   ' This test uses the default FrmMain instance from My.Forms instead of
                   ' ShowMainForm, so it has to dispose the form itself in Finally.
                   Dim frm As FrmMain = DJMusicMixer.My.MyProject.Forms.FrmMain
                   frm.Show()
                   ' Mixer looks up state by m_VideoMixerUniqueID, so the test waits up to 3000 ms
                   ' for that ID to become nonzero.
                   Pump(Function() frm.m_VideoMixerUniqueID <> 0, 3000)
                   Try
                       frm.Button_Center_Video.PerformClick()
                       frm.Button_VideoOSD.PerformClick()
                       ' Single fails if the OSD button opened no FrmOSD or opened more than one.
                       Dim osd As FrmOSD = Application.OpenForms.OfType(Of FrmOSD)().Single()
                       Dim enable As CheckBox = CType(osd.Controls.Find("CheckBox_Enable", True)(0), CheckBox)
                       Dim state As Object = Mixer(frm)
                       Dim pictures = CType(state.GetType().GetField("Pictures").GetValue(state), IDictionary)
                       ' The mixer starts with exactly one picture, and right-bottom is the
                       ' alignment marked OrangeRed.
                       Assert.Equal(1, pictures.Count)
                       Assert.True(osd.Button_RightBottom.BackColor = Color.OrangeRed)
                       ' Checking Enable sets OsdOn in the mixer state and enables the picture
                       ' group. Unchecking it later reverses both.
                       enable.Checked = True
                       Assert.True(CBool(state.GetType().GetField("OsdOn").GetValue(state)))
                       Assert.True(osd.GroupBox_Picture.Enabled)
                       ' Choosing Top moves the OrangeRed mark from right-bottom to Top and turns
                       ' right-bottom back to black.
                       osd.Button_Top.PerformClick()
                       Assert.True(osd.Button_Top.BackColor = Color.OrangeRed)
                       Assert.True(osd.Button_RightBottom.BackColor = Color.Black)
                       enable.Checked = False
                       Assert.False(CBool(state.GetType().GetField("OsdOn").GetValue(state)))
                       Assert.False(osd.GroupBox_Picture.Enabled)
                       osd.Button_Close.PerformClick()
                       Assert.False(osd.Visible)
                   Finally
                       frm.Dispose()
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub ClockLabelCyclesTwelveHourAndStopwatchAndRightClickResetsIt()
        RunSta(Sub()
                   Dim settings = DJMusicMixer.My.MySettingsProperty.Settings
                   ' The mode is saved here and restored in Finally, because ClockTimeMode is a
                   ' shared setting that later tests read.
                   Dim mode As Integer = settings.ClockTimeMode
                   Using frm As FrmMain = ShowMainForm()
                       Try
                           settings.ClockTimeMode = 0
                           ' click calls the label's MouseDown handler directly with the chosen
                           ' button. tick runs the clock timer's handler once and returns the
                           ' label text, so no real timer has to fire.
                           Dim click = Sub(button As MouseButtons) CallMember(frm, "Label_Time_MouseDown", frm.Label_Time, New MouseEventArgs(button, 1, 1, 1, 0))
                           Dim tick = Function() As String
                                          CallMember(frm, "Timer_Time_Tick", frm, EventArgs.Empty)
                                          Return frm.Label_Time.Text
                                      End Function
                           ' Mode 0 shows hh:mm:ss only. After one left click, mode 1
                           ' (twelve-hour) adds a non-space suffix after a space.
                           Assert.Matches("^\d\d:\d\d:\d\d$", tick())
                           click(MouseButtons.Left)
                           Assert.Matches("^\d\d:\d\d:\d\d \S+$", tick())
                           click(MouseButtons.Left)
                           ' A second left click moves to mode 2, the stopwatch, and enables
                           ' Timer_StopWatch.
                           Assert.Equal(2, settings.ClockTimeMode)
                           Assert.True(frm.Timer_StopWatch.Enabled)
                           Dim zero As String = tick()
                           ' Two direct stopwatch ticks advance it twice, so the shown time
                           ' differs from the reading at zero and contains 02.
                           CallMember(frm, "Timer_StopWatch_Tick", frm, EventArgs.Empty)
                           CallMember(frm, "Timer_StopWatch_Tick", frm, EventArgs.Empty)
                           Dim twoSeconds As String = tick()
                           Assert.NotEqual(zero, twoSeconds)
                           Assert.Contains("02", twoSeconds)
                           ' A right click resets the stopwatch, so the text matches the zero
                           ' reading again.
                           click(MouseButtons.Right)
                           Assert.Equal(zero, tick())
                           ' A left click in mode 2 wraps back to mode 0.
                           click(MouseButtons.Left)
                           Assert.Equal(0, settings.ClockTimeMode)
                       Finally
                           settings.ClockTimeMode = mode
                       End Try
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub HelpMenuChecksForUpdatesAndOpensTheHelpLinksWithoutCrashing()
        ' A listener bound to port 0 gets a free port from the system. It is stopped straight away
        ' so the stub server can take that port.
        Dim probe As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        probe.Start()
        Dim port As Integer = CType(probe.LocalEndpoint, Net.IPEndPoint).Port
        probe.Stop()
        Dim server As Net.HttpListener = StubServer.Start(port, Path.Combine(Path.GetTempPath(), "app_requests.log"), "9.9.9.9", "")
        Dim settings = DJMusicMixer.My.MySettingsProperty.Settings
        ' The link and the auto-check flag are saved for restoring in Finally. The link is then
        ' pointed at the local stub server.
        Dim oldLink As String = CStr(settings("SendEmailSettingLink"))
        settings("SendEmailSettingLink") = "http://127.0.0.1:" & port & "/settings.htm"
        Dim autoCheck As String = settings.Setting_AutomaticallyCheckUpdate
        ' With auto-check off, the menu click is the only update check, so exactly one message
        ' text is expected.
        settings.Setting_AutomaticallyCheckUpdate = "FALSE"
        Try
            RunSta(Sub()
                       Using frm As FrmMain = ShowMainForm()
                           Dim texts = PressInMessageBoxes("OK", Sub() frm.CheckForUpdatesMenu.PerformClick())
                           Assert.Equal({DJMusicMixer.My.Resources.GlobalString.CheckUpdate_ThereIsANewVersionOfDJMusicMixerAvailable & " (9.9.9.9)"}, texts)
                           ' The help and contact menus are only required to leave the form open
                           ' and not throw.
                           frm.HelpMenu.PerformClick()
                           frm.ContactSupportMenu.PerformClick()
                           Assert.True(frm.Visible)
                       End Using
                   End Sub)
        Finally
            settings("SendEmailSettingLink") = oldLink
            settings.Setting_AutomaticallyCheckUpdate = autoCheck
            server.Close()
        End Try
    End Sub

    <Fact>
    Public Sub ClosingWithADeckPlayingAsksAndNoKeepsTheProgramOpen()
        Dim wav As String = WriteWav("app_exit.wav", 2, 120)
        RunSta(Sub()
                   Using frm As FrmMain = ShowMainForm()
                       ' The deck is loaded with True as the last argument, and SOUND_PLAYING is
                       ' asserted later, so the close meets a playing deck.
                       Assert.True(Player(frm, "Load", wav, True))
                       ' Answering No to the closing prompt must cancel the close: the form stays
                       ' undisposed and visible, and deck 0 keeps playing.
                       Dim texts = PressInMessageBoxes("No", Sub() frm.Close())
                       Assert.Single(texts)
                       ' StartsWith allows the prompt to carry more text after the resource
                       ' string.
                       Assert.StartsWith(DJMusicMixer.My.Resources.GlobalString.FrmMain_FrmMain_FormClosing_ASongIsStillPlaying, texts(0))
                       Assert.False(frm.IsDisposed)
                       Assert.True(frm.Visible)
                       Assert.Equal(AudioDjStudio.enumPlayerStatus.SOUND_PLAYING, frm.DJStudio.GetPlayerStatus(0S))
                       ' Answering Yes to the single prompt lets the close go ahead and hides the
                       ' form.
                       Assert.Single(PressInMessageBoxes("Yes", Sub() frm.Close()))
                       Assert.False(frm.Visible)
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub MessageBoxReturnsTheButtonPressed()
        RunSta(Sub()
                   Dim result As DialogResult
                   ' Each call opens MyMessageBox modally with a different button set. The pressed
                   ' button's tag must come back as the DialogResult of the same name.
                   PressInMessageBoxes("No", Sub() result = MyMessageBox(Nothing, "Keep the mix?", "Mix", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question))
                   Assert.Equal(DialogResult.No, result)
                   PressInMessageBoxes("Retry", Sub() result = MyMessageBox(Nothing, "Deck failed", "Deck", MessageBoxButtons.AbortRetryIgnore, MessageBoxIcon.Error))
                   Assert.Equal(DialogResult.Retry, result)
                   ' This box is shown without an icon argument.
                   PressInMessageBoxes("OK", Sub() result = MyMessageBox(Nothing, "Saved", "Mix", MessageBoxButtons.OKCancel))
                   Assert.Equal(DialogResult.OK, result)
               End Sub)
    End Sub

    <Fact>
    Public Sub SavedSettingsKeepTheirDefaultsAtTheNextStart()
        '// As at a first start: no saved settings yet.
        For Each saved As String In Directory.GetDirectories(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData)).SelectMany(Function(d) Directory.GetDirectories(d, "DJMusicMixer.Tests_*"))
            ' Removing user.config from every folder matching DJMusicMixer.Tests_* puts the
            ' settings back to the state of a first start.
            File.Delete(Path.Combine(saved, "user.config"))
        Next
        ' SendReport must read TRUE before any save. After Save, a new MySettings instance must
        ' still read TRUE, and 1 for Samplers_1To8_TriggerMode.
        Dim first As New DJMusicMixer.My.MySettings()
        Assert.Equal("TRUE", first.SendReport)
        first.Save()
        Dim second As New DJMusicMixer.My.MySettings()
        Assert.Equal("TRUE", second.SendReport)
        Assert.Equal(1, second.Samplers_1To8_TriggerMode)
    End Sub

    <Fact>
    Public Sub PlaylistComesBackAtTheNextStart()
        Dim folder As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.Personal), "My Music Mixer Playlists")
        ' The playlist folder under Personal is removed first, so the second start can only find
        ' what this run stored.
        If Directory.Exists(folder) Then Directory.Delete(folder, True)
        Dim songs() As String = {WriteMp3("app_next_a.mp3"), WriteMp3("app_next_b.mp3")}
        RunSta(Sub()
                   Dim frm As FrmMain = ShowMainForm()
                   For Each song As String In songs
                       ' Each item's Tag holds the full path, while its text is only the file
                       ' name. The final check compares the Tags.
                       frm.PlaylistView.Items.Add(Path.GetFileName(song)).Tag = song
                   Next
                   ' Close is used instead of a Using block, so the form goes through its closing
                   ' path, which must store the playlist for the next start.
                   frm.Close()
                   Using again As FrmMain = ShowMainForm()
                       ' The playlist may fill in after the form shows, so the test waits for two
                       ' items before comparing the paths in order.
                       Pump(Function() again.PlaylistView.Items.Count = 2)
                       Assert.Equal(songs, again.PlaylistView.Items.Cast(Of ListViewItem)().Select(Function(i) CStr(i.Tag)).ToArray())
                   End Using
               End Sub)
    End Sub

End Class
