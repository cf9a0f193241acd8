Imports DJMusicMixer

Public Class EditorRecorderTests

    <Fact>
    Public Sub TagEditorShowsTheTitleAndRemovesTheTag()
        Dim mp3 As String = WriteMp3("editrec_tag.mp3")
        Using f = TagLib.File.Create(mp3)
            f.GetTag(TagLib.TagTypes.Id3v2, True).Title = "Tagged title"
            f.Save()
        End Using
        RunSta(Sub()
                   Using frm As New FrmTag With {.m_FileName = mp3}
                       frm.Show()
                       ' No window manager under Xvfb: raise Activated as the first focus would.
                       CallMember(frm, "OnActivated", EventArgs.Empty)
                       Pump(Function() frm.Controls.Find("TextBoxTIT2", True).Length > 0)
                       Assert.Equal("Tagged title", frm.Controls.Find("TextBoxTIT2", True)(0).Text)
                       ' The removal asks for confirmation; answer Yes from a timer in the modal loop.
                       AnswerModals(frm, DialogResult.Yes, Sub() frm.Button_RemoveTag.PerformClick())
                       Using f = TagLib.File.Create(mp3)
                           Assert.Equal(TagLib.TagTypes.None, f.TagTypesOnDisk And TagLib.TagTypes.Id3v2)
                       End Using
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub RecordingLeavesAFileOfTheReportedSize()
        RecordFromDeck("editrec_records", False, Sub(frm, recorded, reported)
                                                     Assert.True(reported > 44)
                                                     Assert.Equal(New FileInfo(recorded).Length, reported)
                                                     ' The size label gives the file's size once captioned: "Size : n.n KB".
                                                     Dim text As String = frm.Label_RecSize.Text
                                                     Assert.Matches("^Size : [0-9]+\.[0-9] KB$", text)
                                                     Assert.InRange(Val(text.Substring(7)), reported / 1024 - 1, reported / 1024)
                                                 End Sub)
    End Sub

    <Fact>
    Public Sub DiscardSilenceLeavesTheFileEmptyOfSamples()
        RecordFromDeck("editrec_silence", True, Sub(frm, recorded, reported)
                                                    Using r As New NAudio.Wave.WaveFileReader(recorded)
                                                        Assert.Equal(0L, r.Length)
                                                    End Using
                                                End Sub)
    End Sub

    '// Records the silent input for 300 ms while deck 1 plays, through the recorder tab's Rec and Stop.
    Private Sub RecordFromDeck(folderName As String, discardSilence As Boolean, check As Action(Of FrmMain, String, Long))
        Dim folder As String = Path.Combine(Path.GetTempPath(), folderName)
        Directory.CreateDirectory(folder)
        Dim wav As String = WriteWav("editrec_deck.wav", 5, 120)
        RunSta(Sub()
                   Using frm As FrmMain = ShowMainForm()
                       Dim recorder = CType(GetType(FrmMain).GetField("AudioRecorder", Flags).GetValue(frm), AudioSoundRecorder.AudioSoundRecorder)
                       Pump(Function() recorder.RecorderState <> AudioSoundRecorder.enumRecorderStates.RecorderNotDefined)
                       Dim reported As Long = -1
                       AddHandler recorder.RecordingSize, Sub(s, e) reported = e.nDataSize
                       DJMusicMixer.My.MySettingsProperty.Settings.History_RecordFolder = folder
                       frm.CheckBox_DiscardSilence.Checked = discardSilence
                       frm.DJStudio.LoadSound(0S, wav)
                       frm.DJStudio.PlaySound(0S)
                       Dim click = Sub(name As String) CallMember(frm, "Button_Rec_Click", frm.Controls.Find(name, True)(0), EventArgs.Empty)
                       click("Rec")
                       Pump(Function() recorder.RecorderState = AudioSoundRecorder.enumRecorderStates.RecorderRecording)
                       Pump(Function() False, 300)
                       click("Stop")
                       Dim recorded As String = CStr(frm.Label_RecFile.Tag)
                       Assert.True(File.Exists(recorded))
                       check(frm, recorded, reported)
                   End Using
               End Sub)
    End Sub

End Class
