Imports DJMusicMixer

Public Class PlaylistSamplerTests

    '// Runs action while a timer types file into the open file dialog and presses its accept button.
    Private Shared Sub AnswerFileDialog(file As String, action As Action)
        Using timer As New System.Windows.Forms.Timer With {.Interval = 100}
            AddHandler timer.Tick, Sub()
                                       ' The file dialog is found as the modal open form that has
                                       ' an accept button. Its editable drop-down combo box is the
                                       ' file name field.
                                       For Each dlg As Form In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Modal AndAlso f.AcceptButton IsNot Nothing).ToArray()
                                           ' The path is typed into the combo box, then the accept
                                           ' button is pressed, as a user would confirm the
                                           ' dialog.
                                           dlg.Controls.OfType(Of ComboBox)().First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = file
                                           dlg.AcceptButton.PerformClick()
                                       Next
                                   End Sub
            timer.Start()
            ' action shows the dialog modally, so the ticks happen while action is still running.
            ' The Using disposes the timer once it returns.
            action()
        End Using
    End Sub

    '// The main form with an empty playlist (the playlist it restores on start is dropped).
    Private Shared Function ShowEmptyMain() As FrmMain
        Dim frm As FrmMain = ShowMainForm()
        ' Playlist 4 of the engine is waited on until it is empty. Only then are the restored rows
        ' cleared, so a late restore does not fill the view again.
        Pump(Function() frm.DJStudio.PlayList_Get_Count(4) = 0)
        frm.PlaylistView.Items.Clear()
        Return frm
    End Function

    Private Shared Function Paths(frm As FrmMain) As String()
        ' Each playlist row keeps its file path in Tag, so the paths are read back in row order.
        Return frm.PlaylistView.Items.Cast(Of ListViewItem)().Select(Function(i) CStr(i.Tag)).ToArray()
    End Function

    <Fact>
    Public Sub AddRemoveAndRemoveAllButtonsEditThePlaylist()
        Dim first As String = WriteWav("list_first.wav", 1, 120), second As String = WriteWav("list_second.wav", 2, 120)
        RunSta(Sub()
                   Using frm As FrmMain = ShowEmptyMain()
                       AnswerFileDialog(first, AddressOf frm.Button_Add_Playlist.PerformClick)
                       AnswerFileDialog(second, AddressOf frm.Button_Add_Playlist.PerformClick)
                       ' Each Add appends a row. The first file comes first, the second after it.
                       Assert.Equal({first, second}, Paths(frm))
                       Assert.Equal("list_second", frm.PlaylistView.Items(1).Text)
                       ' Sub-item 18 holds the track's length in milliseconds: "2000" for the 2 s
                       ' file.
                       Assert.Equal("2000", frm.PlaylistView.Items(1).SubItems(18).Text)
                       Assert.StartsWith("172.3 ", frm.PlaylistView.Items(1).SubItems(13).Text)
                       ' The total time label adds the lengths: 1 s + 2 s = 0:00:03.
                       Assert.EndsWith(" 0:00:03", frm.Label_Playlist_TimeInfo.Text)
                       ' Only row 0 is left selected, so Remove deletes the first file alone.
                       frm.PlaylistView.Items(1).Selected = False
                       frm.PlaylistView.Items(0).Selected = True
                       frm.Button_Remove_Playlist.PerformClick()
                       Assert.Equal({second}, Paths(frm))
                       Assert.Equal("1. 1 Item", frm.Label_Playlist_TotalItems.Text)
                       ' Remove All asks first. Answering No keeps the remaining row.
                       AnswerModals(frm, DialogResult.No, AddressOf frm.Button_RemoveAll_Playlist.PerformClick)
                       Assert.Equal(1, frm.PlaylistView.Items.Count)
                       ' Answering Yes empties the list. Both labels then reset to "0 Items" and
                       ' 0:00:00.
                       Assert.True(AnswerModals(frm, DialogResult.Yes, AddressOf frm.Button_RemoveAll_Playlist.PerformClick))
                       Assert.Equal(0, frm.PlaylistView.Items.Count)
                       Assert.Equal("0 Items", frm.Label_Playlist_TotalItems.Text)
                       Assert.EndsWith(" 0:00:00", frm.Label_Playlist_TimeInfo.Text)
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub SavedPlaylistFileOpensAgainWithTheSameTracks()
        Dim first As String = WriteWav("list_save1.wav", 1, 120), second As String = WriteWav("list_save2.wav", 1, 120)
        Dim m3u As String = Path.Combine(Path.GetTempPath(), "list_saved.m3u")
        File.Delete(m3u)
        RunSta(Sub()
                   Using frm As FrmMain = ShowEmptyMain()
                       ' PlayListView_Add is called directly to add rows without the file dialog.
                       CallMember(frm, "PlayListView_Add", first)
                       CallMember(frm, "PlayListView_Add", second)
                       ' A save that fails (its folder is missing) leaves nothing behind for the next save.
                       Assert.True(AnswerModals(frm, DialogResult.OK, Sub() CallMember(frm, "PlayListView_SavePlaylist", Path.Combine(m3u, "missing", "list.m3u"), AudioDjStudio.enumPlayListFormats.PLAYLIST_FORMAT_M3U)))
                       CallMember(frm, "PlayListView_SavePlaylist", m3u, AudioDjStudio.enumPlayListFormats.PLAYLIST_FORMAT_M3U)
                       ' Exactly one line of the saved M3U equals the second path, so the failed
                       ' save added no duplicate entries.
                       Assert.Single(File.ReadAllLines(m3u), second)
                       frm.PlaylistView.Items.Clear()
                       ' The saved list is opened again through the open button and the file
                       ' dialog.
                       AnswerFileDialog(m3u, AddressOf frm.Button_OpenPlaylist_Playlist.PerformClick)
                       ' Opening fills the view asynchronously, so the test waits for two rows
                       ' before comparing paths.
                       Pump(Function() frm.PlaylistView.Items.Count = 2)
                       Assert.Equal({first, second}, Paths(frm))
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub PreviewPlaysTheSelectedRowOnTheMonitorPlayerAndFollowsTheSelection()
        Dim first As String = WriteWav("list_preview1.wav", 3, 120), second As String = WriteWav("list_preview2.wav", 4, 120)
        RunSta(Sub()
                   Using frm As FrmMain = ShowEmptyMain()
                       CallMember(frm, "PlayListView_Add", first)
                       CallMember(frm, "PlayListView_Add", second)
                       ' The Play button previews the selected row on player 4.
                       frm.Button_Playlist_Play.PerformClick()
                       Assert.Equal(AudioDjStudio.enumPlayerStatus.SOUND_PLAYING, frm.DJStudio.GetPlayerStatus(4S))
                       Assert.Equal(first, frm.DJStudio.GetLoadedSoundFile(4S))
                       Dim pos As Double
                       ' The wait lasts until player 4 reports a position of at least 400 ms, with
                       ' a call that returns 0, so the preview has moved past its start.
                       Pump(Function() frm.DJStudio.SoundPositionGet(4S, pos, False) = 0 AndAlso pos >= 400)
                       frm.PlaylistView.Items(0).Selected = False
                       frm.PlaylistView.Items(1).Selected = True
                       ' Selecting the other row must at once load that file on player 4.
                       Assert.Equal(second, frm.DJStudio.GetLoadedSoundFile(4S))
                       frm.DJStudio.SoundPositionGet(4S, pos, False)
                       ' The position stays in the same range after the switch, so the preview
                       ' keeps its place when the selection changes.
                       Assert.InRange(pos, 400.0, 1500.0)
                       ' A second press of the button stops the preview.
                       frm.Button_Playlist_Play.PerformClick()
                       Assert.Equal(AudioDjStudio.enumPlayerStatus.SOUND_STOPPED, frm.DJStudio.GetPlayerStatus(4S))
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub RowDroppedOnAPlayingDeckAndRefusedIsNotLoadedByTheNextDrop()
        Dim playing As String = WriteWav("list_drop1.wav", 10, 120), row As String = WriteWav("list_drop2.wav", 1, 120)
        RunSta(Sub()
                   Using frm As FrmMain = ShowEmptyMain()
                       ' Deck 0 is busy with the 10 s file, so a drop onto it must ask before
                       ' replacing the sound.
                       Assert.True(Player(frm, "Load", playing, True))
                       CallMember(frm, "PlayListView_Add", row)
                       ' PlayListDragFileIndex is set to 0 so the drop looks as if row 0 of the
                       ' playlist were being dragged.
                       GetType(FrmMain).GetField("PlayListDragFileIndex", Flags).SetValue(frm, 0)
                       ' Each drop carries the playing file as its FileDrop data, and the dialog
                       ' it raises is answered with the given result.
                       Dim drop = Sub(answer As DialogResult) AnswerModals(frm, answer, Sub() CallMember(frm, "Panel_PLAYER_DragDrop", frm.Panel_PLAYER1, New DragEventArgs(New DataObject(DataFormats.FileDrop, New String() {playing}), 0, 0, 0, DragDropEffects.Copy, DragDropEffects.Copy)))
                       drop(DialogResult.No)
                       ' The first drop is refused. The second is accepted, and deck 0 must then
                       ' hold the file from the drop data, not the row from the refused drop.
                       drop(DialogResult.Yes)
                       Assert.Equal(playing, frm.DJStudio.GetLoadedSoundFile(0S))
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub AutoMixLoadsTheNextRowOnDeckBAndFadesOverWhenDeckANearsItsEnd()
        Dim first As String = WriteWav("list_mix1.wav", 20, 120), second As String = WriteWav("list_mix2.wav", 20, 120)
        Dim settings = DJMusicMixer.My.MySettingsProperty.Settings
        Dim trigger As Integer = settings.AutoMix_TriggerEndofSongMS
        ' The trigger is a persisted setting. It is saved first and restored in Finally so that it
        ' does not leak into later tests.
        settings.AutoMix_TriggerEndofSongMS = 18500
        RunSta(Sub()
                   Try
                       Using frm As FrmMain = ShowEmptyMain()
                           CallMember(frm, "PlayListView_Add", first)
                           CallMember(frm, "PlayListView_Add", second)
                           ' A 10 ms crossfade interval keeps the fade short enough to finish
                           ' inside the wait.
                           frm.Timer_CrossFade.Interval = 10
                           frm.Button_LoadOnDeckA.PerformClick()
                           frm.Button_Play_PLAYER1.PerformClick()
                           frm.Button_AutoMixPlaylist.PerformClick()
                           frm.Button_Pause_PLAYER2.PerformClick()
                           Assert.Equal("AutoMixPlaylist is set to ON", frm.Button_AutoMixPlaylist.Tag)
                           ' Deck B must still be empty before the trigger, so the later load
                           ' shows that AutoMix did it.
                           Assert.Equal("", frm.DJStudio.GetLoadedSoundFile(1S))
                           ' The wait for deck A to stop is capped at 8000 ms. By then deck B must
                           ' hold the next row, be playing, and have the crossfader fully on its
                           ' side.
                           Pump(Function() frm.DJStudio.GetPlayerStatus(0S) = AudioDjStudio.enumPlayerStatus.SOUND_STOPPED, 8000)
                           Assert.Equal(second, frm.DJStudio.GetLoadedSoundFile(1S))
                           Assert.Equal(AudioDjStudio.enumPlayerStatus.SOUND_PLAYING, frm.DJStudio.GetPlayerStatus(1S))
                           Assert.Equal(frm.TrackBar_CrossFade.MaxValue, frm.TrackBar_CrossFade.Value)
                           Assert.Equal(3, frm.PlaylistView.Items(1).ImageIndex)
                       End Using
                   Finally
                       settings.AutoMix_TriggerEndofSongMS = trigger
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub AutoMixFromEmptyDecksPlaysEachRowInTurnAndWrapsToTheFirst()
        Dim rows As String() = {WriteWav("list_wrap1.wav", 4, 120), WriteWav("list_wrap2.wav", 4, 120), WriteWav("list_wrap3.wav", 4, 120)}
        Dim settings = DJMusicMixer.My.MySettingsProperty.Settings
        Dim trigger As Integer = settings.AutoMix_TriggerEndofSongMS
        ' The 3000 ms trigger on 4 s rows sets when AutoMix moves on from each row, so the four
        ' turns fit in the waits.
        settings.AutoMix_TriggerEndofSongMS = 3000
        RunSta(Sub()
                   Try
                       Using frm As FrmMain = ShowEmptyMain()
                           For Each row As String In rows
                               CallMember(frm, "PlayListView_Add", row)
                           Next
                           frm.Timer_CrossFade.Interval = 10
                           frm.Button_AutoMixPlaylist.PerformClick()
                           ' The turns alternate between decks 0 and 1 and run through rows 0, 1
                           ' and 2. They then wrap back to row 0 on deck 1.
                           For Each turn In {(0S, 0), (1S, 1), (0S, 2), (1S, 0)}
                               ' Each turn waits up to 8000 ms until its deck has its row loaded
                               ' and is playing.
                               Pump(Function() frm.DJStudio.GetLoadedSoundFile(turn.Item1) = rows(turn.Item2) AndAlso frm.DJStudio.GetPlayerStatus(turn.Item1) = AudioDjStudio.enumPlayerStatus.SOUND_PLAYING, 8000)
                               Assert.Equal(rows(turn.Item2), frm.DJStudio.GetLoadedSoundFile(turn.Item1))
                               Assert.Equal(AudioDjStudio.enumPlayerStatus.SOUND_PLAYING, frm.DJStudio.GetPlayerStatus(turn.Item1))
                           Next
                           ' After the last turn, on deck 1, the crossfader sits fully on that
                           ' side.
                           Assert.Equal(frm.TrackBar_CrossFade.MaxValue, frm.TrackBar_CrossFade.Value)
                           ' AutoMix is switched off again before the form closes.
                           frm.Button_AutoMixPlaylist.PerformClick()
                       End Using
                   Finally
                       settings.AutoMix_TriggerEndofSongMS = trigger
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub SamplerPadPlaysItsSampleOnLeftClickAndStopsOnRightClick()
        Dim pad As String = WriteWav("list_pad.wav", 2, 120)
        RunSta(Sub()
                   Using frm As FrmMain = ShowEmptyMain()
                       ' The pad is set up through its button's Tag, a "|"-separated string that
                       ' includes the sound path, a name and a volume of 80.
                       frm.Button_Sampler2.Tag = "Sampler2|" & pad & "|Kick|3|0|1500|80"
                       ' A left click on pad 2 loads its sample on player 6 and plays it at the
                       ' volume from the Tag.
                       CallMember(frm.Button_Sampler2, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
                       Assert.Equal(pad, frm.DJStudio.GetLoadedSoundFile(6S))
                       Assert.Equal(AudioDjStudio.enumPlayerStatus.SOUND_PLAYING, frm.DJStudio.GetPlayerStatus(6S))
                       Assert.Equal(80.0F, frm.DJStudio.StreamVolumeLevelGet(6, AudioDjStudio.enumVolumeScales.SCALE_LINEAR))
                       ' A right click stops the pad.
                       CallMember(frm.Button_Sampler2, "OnMouseDown", New MouseEventArgs(MouseButtons.Right, 1, 5, 5, 0))
                       Assert.Equal(AudioDjStudio.enumPlayerStatus.SOUND_STOPPED, frm.DJStudio.GetPlayerStatus(6S))
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub SamplerBankMenuRoutesTheBankToDeckAAndItsPadsFollowTheDeckVolume()
        Dim settings = DJMusicMixer.My.MySettingsProperty.Settings
        Dim output As Integer = settings.Samplers_1To8_Output
        RunSta(Sub()
                   Try
                       ' Output 0 is set before the form starts, so the bank starts out unrouted.
                       settings.Samplers_1To8_Output = 0
                       Using frm As FrmMain = ShowEmptyMain()
                           Dim menu = CType(GetType(FrmMain).GetField("SamplerContextMenu_FX", Flags).GetValue(frm), ContextMenuStrip)
                           frm.DJStudio.SetPlayerVolume(0, 40, AudioDjStudio.enumVolumeScales.SCALE_LINEAR)
                           ' A left click on the FX1 button opens the bank's context menu. Before
                           ' any routing, its last item is disabled.
                           CallMember(frm.Button_Sampler_FX1, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
                           Assert.True(menu.Visible)
                           Assert.False(menu.Items(menu.Items.Count - 1).Enabled)
                           ' Item 1 routes pads 1–8 to deck A. The setting becomes 1 and players 5
                           ' to 12 copy deck A's volume of 40.
                           menu.Items(1).PerformClick()
                           menu.Close()
                           Assert.Equal(1, settings.Samplers_1To8_Output)
                           Assert.Equal(40.0F, frm.DJStudio.GetPlayerVolume(5, AudioDjStudio.enumVolumeScales.SCALE_LINEAR))
                           Assert.Equal(40.0F, frm.DJStudio.GetPlayerVolume(12, AudioDjStudio.enumVolumeScales.SCALE_LINEAR))
                           ' The menu is opened again to check that item 1 is now ticked and that
                           ' the last item became enabled.
                           CallMember(frm.Button_Sampler_FX1, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
                           Assert.True(CType(menu.Items(1), ToolStripMenuItem).Checked)
                           Assert.True(menu.Items(menu.Items.Count - 1).Enabled)
                           menu.Close()
                       End Using
                   Finally
                       settings.Samplers_1To8_Output = output
                   End Try
               End Sub)
    End Sub

    '// Clicks main's sampler Settings button and runs steps on the editor it opens once it is shown, one a tick; the
    '// last closes it.
    Private Shared Sub EditPads(main As FrmMain, ParamArray steps As Action(Of FrmEdit_Sampler)())
        ' Steps are queued in the order given, so each tick runs the next one on the open editor.
        Dim queue As New Queue(Of Action(Of FrmEdit_Sampler))(steps)
        Using timer As New System.Windows.Forms.Timer With {.Interval = 100}
            AddHandler timer.Tick, Sub()
                                       Dim editor = Application.OpenForms.OfType(Of FrmEdit_Sampler)().FirstOrDefault()
                                       ' The editor is only touched once its private FormLoaded
                                       ' flag is set. An empty queue leaves it waiting.
                                       If editor Is Nothing OrElse Not GetType(FrmEdit_Sampler).GetField("FormLoaded", Flags).GetValue(editor) OrElse queue.Count = 0 Then Return
                                       ' The timer is stopped during a step because a step may
                                       ' open a modal file dialog. Its message loop would
                                       ' otherwise tick again and run the next step too early.
                                       timer.Stop()
                                       queue.Dequeue()(editor)
                                       timer.Start()
                                   End Sub
            timer.Start()
            ' The steps run from the timer while this click is still in progress, and the last
            ' step closes the editor.
            main.Button_SamplerSetting.PerformClick()
        End Using
    End Sub

    <Fact>
    Public Sub SamplerEditorSetsPadsThatTheProjectFileKeepsForTheNextStart()
        Dim kick As String = WriteWav("pad_kick.wav", 2, 120), song As String = WriteMp3("pad_song.mp3")
        Dim project As String = Path.Combine(Path.GetTempPath(), "pad_project.ds3")
        Dim settings = DJMusicMixer.My.MySettingsProperty.Settings
        Dim current As String = settings.Current_Sampler_Project
        ' The project file is deleted and its setting pointed at it, so the form must create the
        ' file itself on start.
        File.Delete(project)
        settings.Current_Sampler_Project = project
        RunSta(Sub()
                   Try
                       Dim main As FrmMain = DJMusicMixer.My.MyProject.Forms.FrmMain
                       main.Show()
                       ' The project file appearing on disk shows the form has finished its
                       ' start-up work.
                       Pump(Function() File.Exists(project))
                       main.Button_Tab2.PerformClick()
                       ' The first editing session sets pad 1 to the kick sample with name "Kick"
                       ' and colour 3. It then selects pad 2 and gives it the MP3, "Song" and
                       ' colour 5, and confirms.
                       EditPads(main, Sub(ed) AnswerFileDialog(kick, AddressOf ed.Button_Browse.PerformClick),
                                Sub(ed) ed.TextBox_Name.Text = "Kick", Sub(ed) ed.Button_Color3.PerformClick(),
                                Sub(ed) CallMember(ed, "Button_Sampler_MouseDown", ed.Button_Sampler2, Nothing),
                                Sub(ed) AnswerFileDialog(song, AddressOf ed.Button_Browse.PerformClick),
                                Sub(ed) ed.TextBox_Name.Text = "Song", Sub(ed) ed.Button_Color5.PerformClick(),
                                Sub(ed) ed.Button_OK.PerformClick())
                       Assert.Equal("Song", main.Panel_Sampler2.Controls("Sampler_Label_Sampler_NAME2").Text)
                       ' Colour 5 shows on pad 2's effect panel as ARGB (150, 216, 0, 39).
                       Assert.Equal(Color.FromArgb(150, 216, 0, 39), main.Panel_Sampler2.Controls("Sampler_Effect_Panel_2").BackColor)
                       ' The second session removes pad 2. Its panel goes back to the opaque grey
                       ' (255, 80, 80, 80).
                       EditPads(main, Sub(ed) CallMember(ed, "Button_Sampler_MouseDown", ed.Button_Sampler2, Nothing),
                                Sub(ed) ed.Button_Remove.PerformClick(), Sub(ed) ed.Button_OK.PerformClick())
                       Assert.Equal(Color.FromArgb(255, 80, 80, 80), main.Panel_Sampler2.Controls("Sampler_Effect_Panel_2").BackColor)
                       main.Dispose()
                       ' A new main form reads the project file again. Pad 1 must still show
                       ' "Kick" and its colour, and play the kick on player 5 at volume 100.
                       Using frm As FrmMain = ShowMainForm()
                           Assert.Equal("Kick", frm.Panel_Sampler1.Controls("Sampler_Label_Sampler_NAME1").Text)
                           Assert.Equal(Color.FromArgb(150, 147, 62, 197), frm.Panel_Sampler1.Controls("Sampler_Effect_Panel_1").BackColor)
                           CallMember(frm.Button_Sampler1, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
                           Assert.Equal(kick, frm.DJStudio.GetLoadedSoundFile(5S))
                           Assert.Equal(AudioDjStudio.enumPlayerStatus.SOUND_PLAYING, frm.DJStudio.GetPlayerStatus(5S))
                           Assert.Equal(100.0F, frm.DJStudio.StreamVolumeLevelGet(5, AudioDjStudio.enumVolumeScales.SCALE_LINEAR))
                       End Using
                   Finally
                       settings.Current_Sampler_Project = current
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub SamplerPadShowsItsProgressUntilStoppedAndInHoldModeStopsOnRelease()
        Dim pad As String = WriteWav("pad_hold.wav", 3, 120)
        Dim settings = DJMusicMixer.My.MySettingsProperty.Settings
        Dim mode As Integer = settings.Samplers_1To8_TriggerMode
        Dim click = Sub(button As Button, name As String, which As MouseButtons) CallMember(button, name, New MouseEventArgs(which, 1, 5, 5, 0))
        RunSta(Sub()
                   Try
                       settings.Samplers_1To8_TriggerMode = 1
                       Using frm As FrmMain = ShowEmptyMain()
                           ' Pad 3 is set up directly from a ";"-separated setting string. It
                           ' plays on player 7.
                           CallMember(frm, "Sampler_SetupButton", frm.Panel_Sampler3, "START_POS3;" & pad & ";Hold;2;0;3000;100;")
                           click(frm.Button_Sampler3, "OnMouseDown", MouseButtons.Left)
                           ' In trigger mode 1 the pad keeps playing after the button is released,
                           ' and its progress bar grows.
                           click(frm.Button_Sampler3, "OnMouseUp", MouseButtons.Left)
                           Pump(Function() frm.ProgressBarSampler3.Width > 0)
                           Assert.Equal(AudioDjStudio.enumPlayerStatus.SOUND_PLAYING, frm.DJStudio.GetPlayerStatus(7S))
                           click(frm.Button_Sampler3, "OnMouseDown", MouseButtons.Right)
                           ' A right click stops the pad, and the progress bar shrinks back to
                           ' width 0.
                           Pump(Function() frm.ProgressBarSampler3.Width = 0)
                           Assert.Equal(0, frm.ProgressBarSampler3.Width)
                           ' In trigger mode 3 the pad plays only while the button is held:
                           ' pressing starts it and releasing stops it.
                           settings.Samplers_1To8_TriggerMode = 3
                           click(frm.Button_Sampler3, "OnMouseDown", MouseButtons.Left)
                           Assert.Equal(AudioDjStudio.enumPlayerStatus.SOUND_PLAYING, frm.DJStudio.GetPlayerStatus(7S))
                           click(frm.Button_Sampler3, "OnMouseUp", MouseButtons.Left)
                           Assert.Equal(AudioDjStudio.enumPlayerStatus.SOUND_STOPPED, frm.DJStudio.GetPlayerStatus(7S))
                       End Using
                   Finally
                       ' The trigger mode is a persisted setting, so it is restored even when an
                       ' assertion fails.
                       settings.Samplers_1To8_TriggerMode = mode
                   End Try
               End Sub)
    End Sub

End Class
