' Prepares the settings form when it loads. It first sets every caption from the GlobalString
' resources and fills the language list, then picks the saved language from the registry. Next it
' builds the playback device lists from m_DJStudio and restores the update, report, automix and
' recorder-naming options from My.Settings, making sure an output folder path is set. Finally it
' calls SetupRecorder and restores the recorder selections only when the cached device values
' still match. Every combo box gets its items before its SelectedIndex is set, and all steps share
' one Try, so the first exception skips everything after it.
Partial Public Class FrmSettings
    Inherits System.Windows.Forms.Form

#Region "Form Events"
    Private Sub FrmSettings_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Me.Text = My.Resources.GlobalString.FrmSettings_FrmSettings_Load_Settings

            '-------------------
            '---- Languages
            ComboBox_Languages.Items.Clear()
            ' The order of these Add calls fixes the indexes used by the Select Case further down:
            ' Arabic is 0, German 1, English 2, and so on through Irish at 19. Inserting or
            ' reordering an entry shifts every later index, and the Select Case must be changed to
            ' match.
            ComboBox_Languages.Items.Add(My.Resources.GlobalString.FrmSettings_FrmSettings_Load_Arabic)
            ComboBox_Languages.Items.Add(My.Resources.GlobalString.FrmSettings_FrmSettings_Load_German_Germany)
            ComboBox_Languages.Items.Add(My.Resources.GlobalString.FrmSettings_FrmSettings_Load_English_UnitedStates)
            ComboBox_Languages.Items.Add(My.Resources.GlobalString.FrmSettings_FrmSettings_Load_Danish_Denmark)
            ComboBox_Languages.Items.Add(My.Resources.GlobalString.FrmSettings_FrmSettings_Load_Spanish_Spain)
            ComboBox_Languages.Items.Add(My.Resources.GlobalString.FrmSettings_FrmSettings_Load_French_France)
            ComboBox_Languages.Items.Add(My.Resources.GlobalString.FrmSettings_FrmSettings_Load_Italian_Italy)
            ComboBox_Languages.Items.Add(My.Resources.GlobalString.FrmSettings_FrmSettings_Load_Japanese_Japan)
            ComboBox_Languages.Items.Add(My.Resources.GlobalString.FrmSettings_FrmSettings_Load_Korean_Korea)
            ComboBox_Languages.Items.Add(My.Resources.GlobalString.FrmSettings_FrmSettings_Load_Thai_Thailand)
            ComboBox_Languages.Items.Add(My.Resources.GlobalString.FrmSettings_FrmSettings_Load_Turkish_Turkey)
            ComboBox_Languages.Items.Add(My.Resources.GlobalString.FrmSettings_FrmSettings_Load_Ukrainian_Ukraine)
            ComboBox_Languages.Items.Add(My.Resources.GlobalString.FrmSettings_FrmSettings_Load_Indonesian_Indonesia)
            ComboBox_Languages.Items.Add(My.Resources.GlobalString.FrmSettings_FrmSettings_Load_Dutch_Netherlands)
            ComboBox_Languages.Items.Add(My.Resources.GlobalString.FrmSettings_FrmSettings_Load_Portuguese_Portugal)
            ComboBox_Languages.Items.Add(My.Resources.GlobalString.FrmSettings_FrmSettings_Load_Hebrew_Israel)
            ComboBox_Languages.Items.Add(My.Resources.GlobalString.FrmSettings_FrmSettings_Load_Greek_Greece)
            ComboBox_Languages.Items.Add(My.Resources.GlobalString.FrmSettings_FrmSettings_Load_Finnish_Finland)
            ComboBox_Languages.Items.Add(My.Resources.GlobalString.FrmSettings_FrmSettings_Load_Bulgarian)
            ComboBox_Languages.Items.Add(My.Resources.GlobalString.FrmSettings_FrmSettings_Load_Irish)

            '--------------
            '--- Accueil
            '--------------
            Label_FileRenaming.Text = My.Resources.GlobalString.FrmSettings_FrmSettings_Load_FileRenaming
            Label_Where.Text = My.Resources.GlobalString.FrmSettings_FrmSettings_Load_Where
            Label_FileName.Text = My.Resources.GlobalString.FrmSettings_FrmSettings_Load_FileName
            Label_Output.Text = My.Resources.GlobalString.FrmSettings_FrmSettings_Load_SaveFilesTo
            Label_Automix_RemainingTime.Text = My.Resources.GlobalString.FrmSettings_FrmSettings_Load_RemainingTime

            GroupBox_Automix.Text = My.Resources.GlobalString.FrmSettings_FrmSettings_Load_Automix

            '--------------
            '--- Lecture
            '--------------
            Label_PlayBack_Output1.Text = My.Resources.GlobalString.FrmSettings_FrmSettings_Load_OutputDeviceForDecksMasterForUseWithYourSpeakers
            Label_PlayBack_Output2.Text = My.Resources.GlobalString.FrmSettings_FrmSettings_Load_OutputDeviceForMonitorForUseWithYourHeadphones

            '--------------
            '--- Enregistrement
            '--------------
            Label_InputDevices.Text = My.Resources.GlobalString.FrmSettings_FrmSettings_Load_InputDevices
            Label_Channels.Text = My.Resources.GlobalString.FrmSettings_FrmSettings_Load_InputChannels
            Label_FormatQuality.Text = My.Resources.GlobalString.FrmSettings_FrmSettings_Load_FormatQuality
            Label_FormatBitrate.Text = My.Resources.GlobalString.FrmSettings_FrmSettings_Load_BitrateBps

            GroupBox_Playback.Text = My.Resources.GlobalString.FrmSettings_FrmSettings_Load_Playback
            GroupBox_Input.Text = My.Resources.GlobalString.FrmSettings_FrmSettings_Load_Input

            '--------------
            '--- Updates
            '--------------
            GroupBox_Updates.Text = My.Resources.GlobalString.FrmSettings_FrmSettings_Load_Updates

            '--------------
            '--- Langue
            '--------------
            GroupBox_Language.Text = My.Resources.GlobalString.FrmSettings_FrmSettings_Load_Languages

            '--------------
            '--- Autre
            '--------------
            Button_Tab3.Text = My.Resources.GlobalString.FrmSettings_FrmSettings_Load_General
            Button_Apply.Text = My.Resources.GlobalString.FrmSettings_FrmSettings_Load_Apply
            ' The Cancel caption reuses a string key from the FrmActivate group, not a FrmSettings
            ' key, so editing that resource also changes the other form.
            Button_Cancel.Text = My.Resources.GlobalString.FrmActivate_FrmActivateKey_Load_Cancel
            Button_Tab1.Text = My.Resources.GlobalString.FrmSettings_FrmSettings_Load_Playback
            Button_Tab2.Text = My.Resources.GlobalString.FrmSettings_FrmSettings_Load_Recording
            Button_Open_Playback_ControlPanel.Text = My.Resources.GlobalString.FrmSettings_FrmSettings_Load_WindowsPlaybackControl2
            Button_Open_Recording_ControlPanel.Text = My.Resources.GlobalString.FrmSettings_FrmSettings_Load_WindowsRecordingControl

            GroupBox_OutputFile.Text = My.Resources.GlobalString.FrmSettings_FrmSettings_Load_OutputFile

            Chk_CheckUpdates.Text = My.Resources.GlobalString.FrmSettings_FrmSettings_Load_AutomaticallyCheckForUpdates

            Chk_SendReport.Text = My.Resources.GlobalString.FrmSettings_FrmSettings_Load_AutomaticallySendErrorInfoToEvlaRix
            ' This runs only after every caption above has been assigned, and it receives the
            ' whole form.
            AdjustDpiScale.AdjustControlImagesDpiScale(Me)

            '-------------------
            '---- Selected language
            Dim sRegKeyValue_tmp As String = CStr(My.Computer.Registry.GetValue(My.Settings.RegistryPath, "Language", ""))
            ' The culture read from the registry must match these strings exactly, as Apply writes them. A missing
            ' value comes back as "" and selects English, the start's default; any unlisted code (ar-SA) selects index 0.
            Select Case sRegKeyValue_tmp
                ' Worked example: a stored "fr-FR" lands on index 5, which is the sixth Add above,
                ' French_France.
                Case "de-DE"
                    ComboBox_Languages.SelectedIndex = 1
                Case "en-US", ""
                    ComboBox_Languages.SelectedIndex = 2
                Case "da-DK" '    Danish_Denmark
                    ComboBox_Languages.SelectedIndex = 3
                Case "es-ES"
                    ComboBox_Languages.SelectedIndex = 4
                Case "fr-FR" '    French France
                    ComboBox_Languages.SelectedIndex = 5
                Case "it-IT" '    Italian_Italy
                    ComboBox_Languages.SelectedIndex = 6
                Case "ja-JP" '    Japanese_Japan
                    ComboBox_Languages.SelectedIndex = 7
                Case "ko-KR" '    Korean_Korea
                    ComboBox_Languages.SelectedIndex = 8
                Case "th-TH"
                    ComboBox_Languages.SelectedIndex = 9
                Case "tr-TR"
                    ComboBox_Languages.SelectedIndex = 10
                Case "uk-UA" '    Ukrainian_Ukraine
                    ComboBox_Languages.SelectedIndex = 11
                Case "id-ID" '     "Indonesian_Indonesia"
                    ComboBox_Languages.SelectedIndex = 12
                Case "nl-NL" '    Dutch_Netherlands
                    ComboBox_Languages.SelectedIndex = 13
                Case "pt-PT" '    Portuguese_Portugal
                    ComboBox_Languages.SelectedIndex = 14
                Case "he-IL" '    Hebrew_Israel
                    ComboBox_Languages.SelectedIndex = 15
                Case "el-GR" '    Greek_Greece
                    ComboBox_Languages.SelectedIndex = 16
                Case "fi-FI" '    Finnish_Finland
                    ComboBox_Languages.SelectedIndex = 17
                Case "bg-BG"
                    ComboBox_Languages.SelectedIndex = 18
                Case "ga-IE"
                    ComboBox_Languages.SelectedIndex = 19
                Case Else
                    ComboBox_Languages.SelectedIndex = 0
            End Select

            ' m_SelectTabIndex is read here during Load, so a caller that wants a specific tab
            ' must set it before the form is shown.
            ChangeMainTab(m_SelectTabIndex)

            '-------------------
            '---- Decks devices
            Dim iTotalPlaybackDevices As Integer = m_DJStudio.GetTotalPlaybackDevices

            ' With zero devices both playback combos stay empty and no SelectedIndex is set.
            ' Setting an index on an empty combo would throw and jump to the Catch.
            If iTotalPlaybackDevices > 0 Then
                Dim iTotal As Short = 0

                ' The Short counter is widened to Integer for the comparison, so the loop runs
                ' indexes 0 through iTotalPlaybackDevices - 1.
                While iTotal < iTotalPlaybackDevices
                    '... Affiche la description du périphérique
                    ComboBox_Playback_Master.Items.Add(m_DJStudio.GetPlaybackName(iTotal))
                    ' Both combos receive the same names in the same order, so a given index
                    ' refers to the same device in each list.
                    ComboBox_Playback_Monitor.Items.Add(m_DJStudio.GetPlaybackName(iTotal))

                    iTotal += 1
                End While

                ' The returned value is used directly as a list index, so it must fall between 0
                ' and the device count minus one. Otherwise the assignment throws and the rest of
                ' Load is skipped.
                ComboBox_Playback_Master.SelectedIndex = m_DJStudio.GetPlaybackCurrent(0)
                ComboBox_Playback_Monitor.SelectedIndex = m_DJStudio.GetPlaybackCurrent(4)
            End If

            '-------------------
            '---- Updates
            If My.Settings.Setting_AutomaticallyCheckUpdate = "FALSE" Then
                ' Only the exact string "FALSE" clears the box; any other stored value, including
                ' an empty one, leaves it checked.
                Chk_CheckUpdates.Checked = False
            Else
                Chk_CheckUpdates.Checked = True
            End If

            '-------------------
            '---- Report Settings
            Chk_SendReport.Checked = My.Settings.SendReport
            ' Resetting to Minimum first means the next assignment counts as a change, so
            ' ValueChanged fires even when the stored value equals the designer value. The only
            ' exception is when the stored value is the minimum itself.
            TrackBar_AutoMixTriggerEndofSong.Value = TrackBar_AutoMixTriggerEndofSong.Minimum
            ' Integer division turns milliseconds into whole seconds, for example 12500 \ 1000 =
            ' 12. A result outside the trackbar's Minimum..Maximum range throws
            ' ArgumentOutOfRangeException.
            TrackBar_AutoMixTriggerEndofSong.Value = My.Settings.AutoMix_TriggerEndofSongMS \ 1000

            '-------------------
            '---- Recording Settings
            ComboBox_FileRenaming.Items.Clear()
            ComboBox_FileRenaming.Items.Add(My.Resources.GlobalString.frmAudioRecorderPreferences_frmAudioRecorderPreferences_Load_OriginalName)
            ComboBox_FileRenaming.Items.Add(My.Resources.GlobalString.frmAudioRecorderPreferences_frmAudioRecorderPreferences_Load_Date)
            ComboBox_FileRenaming.Items.Add(My.Resources.GlobalString.frmAudioRecorderPreferences_frmAudioRecorderPreferences_Load_Time)
            ComboBox_FileRenaming.Items.Add(My.Resources.GlobalString.frmAudioRecorderPreferences_frmAudioRecorderPreferences_Load_DateAndTime)
            ' Val reads the leading number of the stored text. "3" selects DateAndTime, while ""
            ' or non-numeric text gives 0, which selects OriginalName. A number above 3 or below 0
            ' is out of range and throws.
            ComboBox_FileRenaming.SelectedIndex = CInt(Val(My.Settings.Recorder_FileRenaimingType))

            ComboBox_Where.Items.Clear()
            ComboBox_Where.Items.Add(My.Resources.GlobalString.frmAudioRecorderPreferences_frmAudioRecorderPreferences_Load_AfterName)
            ComboBox_Where.Items.Add(My.Resources.GlobalString.frmAudioRecorderPreferences_frmAudioRecorderPreferences_Load_BeforeName)
            ' The same parsing applies here: 0 puts the added text after the name and 1 puts it
            ' before. Any other number throws.
            ComboBox_Where.SelectedIndex = CInt(Val(My.Settings.Recorder_FileRenaimingWhere))

            ' An empty stored name is replaced by a resource string and written back to
            ' My.Settings. The change is not saved to disk here.
            If My.Settings.Recorder_FileRenaimingFileName = "" Then My.Settings.Recorder_FileRenaimingFileName = My.Resources.GlobalString.FileListControl_Add_Audio
            TextBox_FileName.Text = My.Settings.Recorder_FileRenaimingFileName
            ' This is called only after the renaming type, the position and the file name controls
            ' all hold their restored values.
            CreateOutputFileNameEx()

            '-------------------
            '---- Output folder
            If Not My.Computer.FileSystem.DirectoryExists(My.Settings.History_RecordFolder) Then
                ' The music folder path and the resource string are joined with no separator
                ' added, so the resource text must begin with one. The folder is not created here;
                ' only the path is written back to My.Settings.
                TextBox_OutputPath.Text = System.Environment.GetFolderPath(System.Environment.SpecialFolder.MyMusic) & My.Resources.GlobalString.frmAudioRecorder_frmAudioRecorder_Activated_Recorded
                My.Settings.History_RecordFolder = TextBox_OutputPath.Text
            Else
                TextBox_OutputPath.Text = My.Settings.History_RecordFolder
            End If

            '-------------------
            '---- Setup Recorder
            SetupRecorder()

            ' SetupRecorder runs first, so the REC_ values reflect what it found. The m_ copies
            ' are restored only if the sound device count matches and is above zero. VB's And
            ' evaluates both sides, but neither side has side effects.
            If m_REC_TotalSoundDevices = REC_TotalSoundDevices And REC_TotalSoundDevices > 0 Then
                '-------------------
                '---- Input devices
                If m_REC_TotalInputDevices = REC_TotalInputDevices Then
                    ' The saved input device is trusted only when the input device count is
                    ' unchanged, since otherwise its index could point at a different device.
                    ComboBox_InputDevices.SelectedIndex = m_REC_CurrentInputDevice
                End If

                '-------------------
                '---- Input channels
                If m_REC_CurrentInputChannel = REC_CurrentInputChannel Then
                    ' Both channel values are equal at this point, so restoring
                    ' REC_CurrentInputChannel gives the same index as the m_ copy would.
                    ComboBox_InputChannels.SelectedIndex = REC_CurrentInputChannel
                End If

                ' The item-count checks skip empty format lists, but m_FormatQuality and
                ' m_FormatBitrate must still be valid indexes into non-empty lists.
                If ComboBox_InputFormats.Items.Count > 0 Then
                    ComboBox_InputFormats.SelectedIndex = m_FormatQuality
                End If
                If ComboBox_OutputCBR.Items.Count > 0 Then
                    ComboBox_OutputCBR.SelectedIndex = m_FormatBitrate
                End If
            End If

        Catch ex As Exception
            ' Any failure in the steps above ends here, leaving the remaining controls unset. The
            ' user sees the message first, and then the same text is logged with a resource suffix
            ' appended.
            MyMessageBox(Me, ex.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Hand, Nothing)
            LogsForm_Add(String.Concat(ex.Message, My.Resources.GlobalString.FrmActivate_FrmActivateKey_Load_))
        End Try
    End Sub
#End Region
End Class
