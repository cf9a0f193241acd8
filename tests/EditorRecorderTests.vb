Imports System.Reflection
Imports System.Threading
Imports DJMusicMixer

Public Class EditorRecorderTests

    Private Shared Sub RunSta(body As Action)
        Dim failure As Exception = Nothing
        Dim t As New Thread(Sub()
                                Try
                                    body()
                                Catch ex As Exception
                                    failure = ex
                                End Try
                            End Sub)
        t.SetApartmentState(ApartmentState.STA)
        t.Start()
        t.Join()
        If failure IsNot Nothing Then Throw New Exception(failure.ToString())
    End Sub

    Private Shared Sub Pump(until As Func(Of Boolean), Optional ms As Integer = 5000)
        Dim sw = Diagnostics.Stopwatch.StartNew()
        Do
            Application.DoEvents()
            Thread.Sleep(10)
        Loop Until until() OrElse sw.ElapsedMilliseconds > ms
    End Sub

    ' One second of silent MPEG-1 Layer III frames (128 kbit/s, 44.1 kHz), no tag.
    Private Shared Function WriteMp3() As String
        Dim mp3 As String = Path.Combine(Path.GetTempPath(), "editrec_tag.mp3")
        Dim frame(416) As Byte
        frame(0) = &HFF : frame(1) = &HFB : frame(2) = &H90
        Using fs = File.Create(mp3)
            For i As Integer = 1 To 40
                fs.Write(frame, 0, frame.Length)
            Next
        End Using
        Return mp3
    End Function

    <Fact>
    Public Sub TagEditorShowsTheTitleAndRemovesTheTag()
        Dim mp3 As String = WriteMp3()
        Using f = TagLib.File.Create(mp3)
            f.GetTag(TagLib.TagTypes.Id3v2, True).Title = "Tagged title"
            f.Save()
        End Using
        RunSta(Sub()
                   Dim frm As New FrmTag With {.m_FileName = mp3}
                   frm.Show()
                   ' No window manager under Xvfb: raise Activated as the first focus would.
                   GetType(Form).GetMethod("OnActivated", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(frm, New Object() {EventArgs.Empty})
                   Try
                       Pump(Function() frm.Controls.Find("TextBoxTIT2", True).Length > 0)
                       Assert.Equal("Tagged title", frm.Controls.Find("TextBoxTIT2", True)(0).Text)
                       ' The removal asks for confirmation; answer Yes from a timer in the modal loop.
                       Using yes As New System.Windows.Forms.Timer With {.Interval = 50}
                           AddHandler yes.Tick, Sub()
                                                    For Each box As Form In Application.OpenForms.Cast(Of Form)().ToArray()
                                                        If box IsNot frm AndAlso box.Modal Then box.DialogResult = DialogResult.Yes
                                                    Next
                                                End Sub
                           yes.Start()
                           frm.Button_RemoveTag.PerformClick()
                       End Using
                       Using f = TagLib.File.Create(mp3)
                           Assert.Equal(TagLib.TagTypes.None, f.TagTypesOnDisk And TagLib.TagTypes.Id3v2)
                       End Using
                   Finally
                       frm.Dispose()
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub RecordingLeavesAFileOfTheReportedSize()
        Dim folder As String = Path.Combine(Path.GetTempPath(), "editrec_records")
        Directory.CreateDirectory(folder)
        Dim wav As String = Path.Combine(Path.GetTempPath(), "editrec_deck.wav")
        Using w As New NAudio.Wave.WaveFileWriter(wav, New NAudio.Wave.WaveFormat(44100, 16, 2))
            w.Write(New Byte(881999) {}, 0, 882000)
        End Using
        RunSta(Sub()
                   Dim frm As New FrmMain()
                   frm.Show()
                   frm.Activate()
                   Try
                       Dim recorder = CType(GetType(FrmMain).GetField("AudioRecorder", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(frm), AudioSoundRecorder.AudioSoundRecorder)
                       Pump(Function() recorder.RecorderState <> AudioSoundRecorder.enumRecorderStates.RecorderNotDefined)
                       Dim reported As Long = -1
                       AddHandler recorder.RecordingSize, Sub(s, e) reported = e.nDataSize
                       DJMusicMixer.My.MySettingsProperty.Settings.History_RecordFolder = folder
                       frm.DJStudio.LoadSound(0S, wav)
                       frm.DJStudio.PlaySound(0S)
                       Dim click = Sub(name As String) GetType(FrmMain).GetMethod("Button_Rec_Click", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(frm, New Object() {frm.Controls.Find(name, True)(0), EventArgs.Empty})
                       click("Rec")
                       Pump(Function() recorder.RecorderState = AudioSoundRecorder.enumRecorderStates.RecorderRecording)
                       Pump(Function() False, 300)
                       click("Stop")
                       Dim recorded As String = CStr(frm.Label_RecFile.Tag)
                       Assert.True(File.Exists(recorded))
                       Assert.True(reported > 44)
                       Assert.Equal(New FileInfo(recorded).Length, reported)
                   Finally
                       frm.Dispose()
                   End Try
               End Sub)
    End Sub

End Class
