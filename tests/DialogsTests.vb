Imports DJMusicMixer

''' <summary>
''' Opens the settings, sampler editor, tag editor, trial reminder and about dialogs directly, and
''' checks what they save, show or open.
''' </summary>
Public Class DialogsTests

    Private Shared Function OpenSettings() As FrmSettings
        ' Fresh engine and recorder objects go into m_DJStudio and m_AudioRecorder before Show.
        ' The helper then waits up to 2000 ms for TextBox_FileName to fill, which marks the dialog
        ' as loaded.
        Dim frm As New FrmSettings With {.m_DJStudio = New AudioDjStudio.AudioDjStudio(), .m_AudioRecorder = New AudioSoundRecorder.AudioSoundRecorder()}
        frm.Show()
        Pump(Function() frm.TextBox_FileName.Text <> "", 2000)
        Return frm
    End Function

    <Fact>
    Public Sub SettingsApplySavesTheChangedValuesAndTheDialogShowsThemAgain()
        RunSta(Sub()
                   Dim settings = DJMusicMixer.My.MySettingsProperty.Settings
                   ' Both settings are saved here and restored in Finally.
                   Dim update As String = settings.Setting_AutomaticallyCheckUpdate, name As String = settings.Recorder_FileRenaimingFileName
                   Try
                       settings.Setting_AutomaticallyCheckUpdate = "TRUE"
                       Dim frm As FrmSettings = OpenSettings()
                       Assert.True(frm.Chk_CheckUpdates.Checked)
                       frm.Chk_CheckUpdates.Checked = False
                       frm.TextBox_FileName.Text = "Dialogs mix"
                       ' Apply must set DialogResult to OK and store the unchecked box as "FALSE"
                       ' along with the new file name.
                       frm.Button_Apply.PerformClick()
                       Assert.Equal(DialogResult.OK, frm.DialogResult)
                       Assert.Equal("FALSE", settings.Setting_AutomaticallyCheckUpdate)
                       Assert.Equal("Dialogs mix", settings.Recorder_FileRenaimingFileName)
                       ' A fresh dialog must load the values that were just saved.
                       frm = OpenSettings()
                       Assert.False(frm.Chk_CheckUpdates.Checked)
                       Assert.Equal("Dialogs mix", frm.TextBox_FileName.Text)
                       frm.Dispose()
                   Finally
                       settings.Setting_AutomaticallyCheckUpdate = update
                       settings.Recorder_FileRenaimingFileName = name
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub SamplerEditorOkSavesTheChangedNameAndColourOfAPad()
        Dim pad As String = WriteMp3("dialogs_pad.mp3")
        RunSta(Sub()
                   Dim main As FrmMain = DJMusicMixer.My.MyProject.Forms.FrmMain
                   ' The Tag is split on semicolons. Fields 1 to 3 hold the file path, the pad
                   ' name and the colour number, which OK must update.
                   main.Panel_Sampler1.Tag = "START_POS1;" & pad & ";Kick;1;0;0;100;Bank A"
                   Dim frm As New FrmEdit_Sampler With {.m_DJStudio = New AudioDjStudio.AudioDjStudio()}
                   frm.Show()
                   Pump(Function() frm.TextBox_Name.Text = "Kick", 2000)
                   frm.TextBox_Name.Text = "Snare"
                   ' Colour button 3 makes the colour field read 3.
                   frm.Button_Color3.PerformClick()
                   frm.Button_OK.PerformClick()
                   Assert.Equal(DialogResult.OK, frm.DialogResult)
                   Dim fields() As String = CStr(main.Panel_Sampler1.Tag).Split(";"c)
                   Assert.Equal({pad, "Snare", "3"}, fields.Skip(1).Take(3).ToArray())
                   main.Dispose()
               End Sub)
    End Sub

    <Fact>
    Public Sub TagEditorOpensOnAPlaylistFileAndStepsToTheNext()
        Dim first As String = WriteMp3("dialogs_first.mp3"), second As String = WriteMp3("dialogs_second.mp3")
        RunSta(Sub()
                   Dim main As FrmMain = DJMusicMixer.My.MyProject.Forms.FrmMain
                   main.PlaylistView.Items.Add("first").Tag = first
                   main.PlaylistView.Items.Add("second").Tag = second
                   ' m_FileName opens the editor on the first playlist file. Next must move to the
                   ' second item, retitle the editor and select that item in the main playlist.
                   Dim frm As New FrmTag With {.m_FileName = first}
                   frm.Show()
                   Try
                       ' The test waits for the Next button to be enabled before checking the
                       ' first file.
                       Pump(Function() frm.Button_Next_File.Enabled)
                       Assert.Equal("dialogs_first.mp3", frm.Text)
                       Assert.True(frm.ListView_Info.Items.Count > 0)
                       frm.Button_Next_File.PerformClick()
                       Pump(Function() frm.Text = "dialogs_second.mp3")
                       Assert.Equal("dialogs_second.mp3", frm.Text)
                       Assert.True(main.PlaylistView.Items(1).Selected)
                   Finally
                       frm.Dispose()
                       main.Dispose()
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub TrialReminderActivateOpensTheActivationDialog()
        RunSta(Sub()
                   Dim settings = DJMusicMixer.My.MySettingsProperty.Settings
                   Dim shown As Integer = settings.ShowMessageTime, activateShown As Boolean = False
                   Using frm As FrmMain = ShowMainForm()
                       Using timer As New System.Windows.Forms.Timer With {.Interval = 50}
                           ' The timer clicks Activate on each open reminder and Cancel on each
                           ' visible FrmActivate, noting that the activation form appeared.
                           AddHandler timer.Tick, Sub()
                                                      For Each reminder In Application.OpenForms.OfType(Of FrmTrialReminder)().ToArray()
                                                          reminder.Button_Activate.PerformClick()
                                                      Next
                                                      For Each dialog In Application.OpenForms.OfType(Of FrmActivate)().Where(Function(f) f.Visible).ToArray()
                                                          activateShown = True
                                                          dialog.Button_Cancel.PerformClick()
                                                      Next
                                                  End Sub
                           timer.Start()
                           Try
                               ' ShowMessageTime is set to 4 only around the direct trial tick,
                               ' and the old value is put back in Finally.
                               settings.ShowMessageTime = 4
                               CallMember(frm, "Timer_Trial_Stop_Tick", frm, EventArgs.Empty)
                           Finally
                               settings.ShowMessageTime = shown
                           End Try
                       End Using
                       Assert.True(activateShown)
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub AboutLinkKeepsTheProgramUpAndLogsTheAddress()
        RunSta(Sub()
                   ' Report_ErrorMsg is a shared field of MainModule, read by reflection. It is
                   ' cleared first, so the check only sees text written by this click.
                   Dim log = GetType(FrmMain).Assembly.GetType("DJMusicMixer.MainModule").GetField("Report_ErrorMsg", Flags)
                   log.SetValue(Nothing, "")
                   Using frm As New FrmAbout()
                       frm.Show()
                       frm.Button_FaceBook.PerformClick()
                       Assert.True(frm.Visible)
                       ' The Facebook button must leave the form visible and put the URL_Facebook
                       ' setting into Report_ErrorMsg.
                       Assert.Contains(DJMusicMixer.My.MySettingsProperty.Settings.URL_Facebook, CStr(log.GetValue(Nothing)))
                   End Using
               End Sub)
    End Sub

End Class
