Imports DJMusicMixer

Public Class EditorRecorderTests

    <Fact>
    Public Sub TagEditorShowsTheTitleAndRemovesTheTag()
        ' WriteMp3 supplies an audio file, and TagLib then writes an ID3v2 title into it, so the
        ' editor has a tag to show and later to remove.
        Dim mp3 As String = WriteMp3("editrec_tag.mp3")
        Using f = TagLib.File.Create(mp3)
            f.GetTag(TagLib.TagTypes.Id3v2, True).Title = "Tagged title"
            f.Save()
        End Using
        RunSta(Sub()
                   ' m_FileName is set in the initializer, before Show, so the form knows its file
                   ' as soon as it opens.
                   Using frm As New FrmTag With {.m_FileName = mp3}
                       frm.Show()
                       ' No window manager under Xvfb: raise Activated as the first focus would.
                       CallMember(frm, "OnActivated", EventArgs.Empty)
                       ' The tag text boxes are only looked for after Activated has run, so the
                       ' test waits until TextBoxTIT2 exists before reading it.
                       Pump(Function() frm.Controls.Find("TextBoxTIT2", True).Length > 0)
                       Assert.Equal("Tagged title", Assert.Single(frm.Controls.Find("TextBoxTIT2", True)).Text)
                       ' The removal asks for confirmation; answer Yes from a timer in the modal loop.
                       AnswerModals(frm, DialogResult.Yes, Sub() frm.Button_RemoveTag.PerformClick())
                       ' The file is reopened from disk so the check sees what the removal saved,
                       ' not the editor's copy in memory; masking TagTypesOnDisk with Id3v2 gives
                       ' None only when no ID3v2 tag is left.
                       Using f = TagLib.File.Create(mp3)
                           Assert.Equal(TagLib.TagTypes.None, f.TagTypesOnDisk And TagLib.TagTypes.Id3v2)
                       End Using
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub TagEditorStepsAddsAndDeletesPictures()
        ' A plain 20×20 PNG is enough to serve as the cover picture for the first file and for the
        ' picture added later.
        Dim cover As String = Path.Combine(Path.GetTempPath(), "editrec_cover.png")
        Using bmp As New Bitmap(20, 20)
            bmp.Save(cover, Imaging.ImageFormat.Png)
        End Using
        Dim first As String = WriteMp3("editrec_pic1.mp3"), second As String = WriteMp3("editrec_pic2.mp3")
        ' Only the first file gets a cover. The second gets a title but no picture, so stepping to
        ' it must clear the displayed picture and show the counter as "0/0".
        Using f = TagLib.File.Create(first)
            f.GetTag(TagLib.TagTypes.Id3v2, True).Pictures = {New TagLib.Picture(cover)}
            f.Save()
        End Using
        Using f = TagLib.File.Create(second)
            f.GetTag(TagLib.TagTypes.Id3v2, True).Title = "No cover"
            f.Save()
        End Using
        RunSta(Sub()
                   ' The editor steps through FrmMain's default instance. It takes the next file
                   ' from that form's playlist rows, whose Tag holds the path, so both files are
                   ' added there first.
                   Dim main As FrmMain = DJMusicMixer.My.MyProject.Forms.FrmMain
                   main.PlaylistView.Items.Add("first").Tag = first
                   main.PlaylistView.Items.Add("second").Tag = second
                   Dim frm As New FrmTag With {.m_FileName = first}
                   Try
                       frm.Show()
                       Dim counter As Control = frm.Controls.Find("Label_DisplayedPicture", True)(0)
                       ' A displayed picture is detected through the private m_hBitmapPicture
                       ' handle: any non-zero handle means a bitmap is shown.
                       Dim shown = Function() CType(GetType(FrmTag).GetField("m_hBitmapPicture", Flags).GetValue(frm), IntPtr) <> IntPtr.Zero
                       Dim click = Sub(name As String) CType(frm.Controls.Find(name, True)(0), Button).PerformClick()
                       Pump(Function() counter.Text = "1/1")
                       Assert.True(shown())
                       ' Next file: the first file's cover must go.
                       frm.Button_Next_File.PerformClick()
                       ' The editor's caption becomes the file name. Waiting for
                       ' "editrec_pic2.mp3" confirms that the step to the next row finished before
                       ' the counter is checked.
                       Pump(Function() frm.Text = "editrec_pic2.mp3")
                       Assert.Equal("0/0", counter.Text)
                       Assert.False(shown())
                       ' The add dialog gets the cover path in Label_FilePath and is confirmed
                       ' with OK. Afterwards the second file holds one picture, so the counter
                       ' reads "1/1".
                       FillDialog(Of FrmTag_AddPicture)(Sub(dlg) dlg.Label_FilePath.Text = cover, Sub() click("Button_Picture_Add"))
                       Assert.Equal("1/1", counter.Text)
                       Assert.True(shown())
                       click("Button_Picture_Remove")
                       Assert.Equal("0/0", counter.Text)
                       Assert.False(shown())
                   Finally
                       ' The explicit Finally disposes both forms even when an assertion fails,
                       ' because FrmMain here is the shared default instance and not a Using
                       ' variable.
                       frm.Dispose()
                       main.Dispose()
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub TagEditorShowsAddsAndRemovesComments()
        Dim mp3 As String = WriteMp3("editrec_comment.mp3")
        Using f = TagLib.File.Create(mp3)
            f.GetTag(TagLib.TagTypes.Id3v2, True).Comment = "A comment"
            f.Save()
        End Using
        RunSta(Sub()
                   Using frm As New FrmTag With {.m_FileName = mp3}
                       frm.Show()
                       Dim find = Function(name As String) frm.Controls.Find(name, True)(0)
                       Dim counter As Control = find("Label_DisplayedComment")
                       Pump(Function() counter.Text = "1/1")
                       ' The panel sits in the tag list, inside its width.
                       Assert.True(frm.Panel_Comments.Visible)
                       ' The comments panel must be hosted by the tag's flow layout and must end
                       ' inside its client width, so it cannot stick out past the visible list.
                       Assert.Same(frm.FlowLayoutPanel_Tag, frm.Panel_Comments.Parent)
                       Assert.InRange(frm.Panel_Comments.Right, 0, frm.FlowLayoutPanel_Tag.ClientSize.Width)
                       Assert.Equal("A comment", find("TextBox_Comment").Text)
                       ' A second comment is added with a description. The counter then reads
                       ' "1/2": the first of two comments is still the one displayed.
                       FillDialog(Of FrmTag_AddComment)(Sub(dlg)
                                                           dlg.Controls.Find("TextBox_Description", True)(0).Text = "note"
                                                           dlg.Controls.Find("TextBox_Comment", True)(0).Text = "Second comment"
                                                       End Sub, Sub() CType(find("Button_Comment_Add"), Button).PerformClick())
                       Assert.Equal("1/2", counter.Text)
                       ' Removing deletes the displayed comment. Only the added one remains, so
                       ' the counter drops to "1/1" and the text box shows "Second comment".
                       CType(find("Button_Comment_Remove"), Button).PerformClick()
                       Assert.Equal("1/1", counter.Text)
                       Assert.Equal("Second comment", find("TextBox_Comment").Text)
                   End Using
               End Sub)
    End Sub

    '// Runs action while a timer fills the first shown dialog of type T and presses its OK button.
    Private Sub FillDialog(Of T As Form)(fill As Action(Of T), action As Action)
        ' The timer runs on the same STA thread. Its ticks can only fire inside the message loop
        ' of the modal dialog that action opens.
        Using timer As New System.Windows.Forms.Timer With {.Interval = 50}
            AddHandler timer.Tick, Sub()
                                       ' Only a visible instance counts, so a T form that is open
                                       ' but hidden is not filled by mistake.
                                       Dim dlg As T = Application.OpenForms.OfType(Of T)().FirstOrDefault(Function(d) d.Visible)
                                       If dlg Is Nothing Then Return
                                       ' The timer is stopped before filling so that it cannot
                                       ' tick again and press OK a second time while the dialog
                                       ' closes.
                                       timer.Stop()
                                       fill(dlg)
                                       ' The dialog is closed through its Button_OK so that the
                                       ' form's own OK handler runs. That returns control to the
                                       ' code inside action.
                                       CType(dlg.Controls.Find("Button_OK", True)(0), Button).PerformClick()
                                   End Sub
            timer.Start()
            ' action blocks until the dialog is closed. The Using then disposes the timer after
            ' action returns.
            action()
        End Using
    End Sub

    <Fact>
    Public Sub RecordingLeavesAFileOfTheReportedSize()
        RecordFromDeck("editrec_records", False, Sub(frm, recorded, reported)
                                                     ' 44 bytes is the size of a canonical WAV header, so
                                                     ' a larger reported size shows that sample data was
                                                     ' actually written.
                                                     Assert.True(reported > 44)
                                                     ' The size from the last RecordingSize event must
                                                     ' equal the file's length on disk, so the event
                                                     ' reports the finished file and not a partial one.
                                                     Assert.Equal(New FileInfo(recorded).Length, reported)
                                                     ' The size label gives the file's size once captioned, to a tenth: "Size : n.n KB".
                                                     Dim text As String = frm.Label_RecSize.Text
                                                     Assert.Matches("^Size : [0-9]+\.[0-9] KB$", text)
                                                     ' Substring(7) skips "Size : ", which is seven
                                                     ' characters. For example, a reported 88,244 bytes
                                                     ' is 86.18 KB and must show as "86.2". The ±0.05
                                                     ' window allows for rounding to one decimal.
                                                     Assert.InRange(Val(text.Substring(7)), reported / 1024 - 0.05, reported / 1024 + 0.05)
                                                 End Sub)
    End Sub

    <Fact>
    Public Sub DiscardSilenceLeavesTheFileEmptyOfSamples()
        RecordFromDeck("editrec_silence", True, Sub(frm, recorded, reported)
                                                    Using r As New NAudio.Wave.WaveFileReader(recorded)
                                                        ' WaveFileReader.Length counts the bytes in the data
                                                        ' chunk only. Zero means that, with silence
                                                        ' discarded, no sample from the silent input was
                                                        ' kept.
                                                        Assert.Equal(0L, r.Length)
                                                    End Using
                                                End Sub)
    End Sub

    '// Records the silent input for 300 ms while deck 1 plays, through the recorder tab's Rec and Stop.
    Private Sub RecordFromDeck(folderName As String, discardSilence As Boolean, check As Action(Of FrmMain, String, Long))
        Dim folder As String = Path.Combine(Path.GetTempPath(), folderName)
        ' CreateDirectory does nothing when the folder already exists, so repeated runs reuse it.
        Directory.CreateDirectory(folder)
        Dim wav As String = WriteWav("editrec_deck.wav", 5, 120)
        RunSta(Sub()
                   Using frm As FrmMain = ShowMainForm()
                       ' The recorder is private, so it is read by reflection with Flags.
                       Dim recorder = CType(GetType(FrmMain).GetField("AudioRecorder", Flags).GetValue(frm), AudioSoundRecorder.AudioSoundRecorder)
                       ' Recording is only started after the recorder has left RecorderNotDefined,
                       ' that is, after the form has set it up.
                       Pump(Function() recorder.RecorderState <> AudioSoundRecorder.enumRecorderStates.RecorderNotDefined)
                       Dim reported As Long = -1
                       ' reported keeps the size from the last RecordingSize event. It starts at
                       ' -1, so a run that raises no event fails the size checks.
                       AddHandler recorder.RecordingSize, Sub(s, e) reported = e.nDataSize
                       ' The recording folder is taken from the settings. It is set before Rec is
                       ' pressed so that the file lands in the test's own folder.
                       DJMusicMixer.My.MySettingsProperty.Settings.History_RecordFolder = folder
                       frm.CheckBox_DiscardSilence.Checked = discardSilence
                       frm.DJStudio.LoadSound(0S, wav)
                       frm.DJStudio.PlaySound(0S)
                       ' Rec and Stop share the handler Button_Rec_Click, which tells them apart
                       ' by the sender. The handler is therefore called with each button found by
                       ' name.
                       Dim click = Sub(name As String) CallMember(frm, "Button_Rec_Click", frm.Controls.Find(name, True)(0), EventArgs.Empty)
                       click("Rec")
                       ' Time only starts to count once the state is RecorderRecording, so the 300
                       ' ms after it are all captured.
                       Pump(Function() recorder.RecorderState = AudioSoundRecorder.enumRecorderStates.RecorderRecording)
                       Pump(Function() False, 300)
                       click("Stop")
                       ' After Stop, Label_RecFile.Tag carries the path of the file just written.
                       Dim recorded As String = CStr(frm.Label_RecFile.Tag)
                       Assert.True(File.Exists(recorded))
                       check(frm, recorded, reported)
                   End Using
               End Sub)
    End Sub

End Class
