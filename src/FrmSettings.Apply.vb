' Handles the settings dialog's buttons. Apply copies every control's value into My.Settings, the
' registry and the m_ fields, then closes with an OK result. Cancel and the Escape key close
' without saving, and the output buttons open or choose the recording folder. The language choice
' maps the combo's index to a culture name, which is saved to the registry and applied to the
' current thread.
Partial Public Class FrmSettings
  Inherits System.Windows.Forms.Form

  Private WithEvents Timer_RecorderReady As System.Windows.Forms.Timer

#Region "Recorder settings"

#End Region

  Private Sub Button_Apply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Apply.Click, Button_Cancel.Click, Button_OpenOutput.Click, Button_OutputBrowse.Click
    Dim Lang As String = Nothing
    Dim intComboBox_Languages As Integer

    ' Dispatches on the sender's control name, so renaming one of the four buttons silently drops
    ' its case.
    Select Case sender.Name
      Case "Button_Apply"

#Region "Language"
        ' Default culture for an index outside 0 to 19, such as -1 when nothing is selected. The
        ' case order must match the order of the combo's items.
        Lang = "en-US"
        intComboBox_Languages = Me.ComboBox_Languages.SelectedIndex
        Select Case intComboBox_Languages
          Case 0
            Lang = "ar-SA"
          Case 1
            Lang = "de-DE"
          Case 2
            Lang = "en-US"
          Case 3
            Lang = "da-DK"
          Case 4
            Lang = "es-ES"
          Case 5
            Lang = "fr-FR"
          Case 6
            Lang = "it-IT"
          Case 7
            Lang = "ja-JP"
          Case 8
            Lang = "ko-KR"
          Case 9
            Lang = "th-TH"
          Case 10
            Lang = "tr-TR"
          Case 11
            Lang = "uk-UA"
          Case 12
            Lang = "id-ID"
          Case 13
            Lang = "nl-NL"
          Case 14
            Lang = "pt-PT"
          Case 15
            Lang = "he-IL"
          Case 16
            Lang = "el-GR"
          Case 17
            Lang = "fi-FI"
          Case 18
            Lang = "bg-BG"
          Case 19
            Lang = "ga-IE"
        End Select
        My.Computer.Registry.SetValue(My.Settings.RegistryPath, "Language", Lang)
        ' Only the current thread's culture changes, so resources looked up from now on use the
        ' new language.
        System.Threading.Thread.CurrentThread.CurrentUICulture = New System.Globalization.CultureInfo(Lang)
        System.Threading.Thread.CurrentThread.CurrentCulture = New System.Globalization.CultureInfo(Lang)
#End Region

#Region "Playback"
        ' An empty selection is stored as -1, and Fix leaves an integer index unchanged.
        m_iOutputDeviceMaster = CShort(Fix(Me.ComboBox_Playback_Master.SelectedIndex))
        m_iOutputDeviceMonitor = CShort(Fix(Me.ComboBox_Playback_Monitor.SelectedIndex))
#End Region

#Region "UPDATES"
        ' These settings are strings, "TRUE" or "FALSE", not Booleans.
        If Chk_CheckUpdates.Checked = True Then
          My.Settings.Setting_AutomaticallyCheckUpdate = "TRUE"
        Else
          My.Settings.Setting_AutomaticallyCheckUpdate = "FALSE"
        End If

        If Chk_SendReport.Checked = False Then
          My.Settings.SendReport = "FALSE"
        Else
          My.Settings.SendReport = "TRUE"
        End If
#End Region

#Region "Automix"
        ' The trackbar is in seconds and the setting in milliseconds, so a value of 5 stores 5000.
        My.Settings.AutoMix_TriggerEndofSongMS = TrackBar_AutoMixTriggerEndofSong.Value * 1000
#End Region

#Region "RECORDER"
        ' The combo indices are stored as text, so index 2 becomes "2".
        My.Settings.Recorder_FileRenaimingType = Me.ComboBox_FileRenaming.SelectedIndex.ToString
        My.Settings.Recorder_FileRenaimingWhere = Me.ComboBox_Where.SelectedIndex.ToString
        My.Settings.Recorder_FileRenaimingFileName = TextBox_FileName.Text
        ' Copies the dialog's current recorder values into the m_ fields without checking them.
        m_REC_TotalSoundDevices = REC_TotalSoundDevices
        m_REC_TotalInputDevices = REC_TotalInputDevices
        m_REC_CurrentInputDevice = REC_CurrentInputDevice
        m_REC_CurrentInputChannel = REC_CurrentInputChannel
        m_FormatQuality = CShort(Fix(Me.ComboBox_InputFormats.SelectedIndex))
        m_FormatBitrate = CShort(Fix(Me.ComboBox_OutputCBR.SelectedIndex))
#End Region

        ' Set before Close so the caller sees OK. Cancel leaves it unset.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()

      Case "Button_Cancel"
        Me.Close()

      Case "Button_OpenOutput"
        ' The path text is passed on as typed, without checking that it exists.
        FrmMain.OpenURL("explorer.exe", TextBox_OutputPath.Text)

      Case "Button_OutputBrowse"
        Dim dialog As New FolderBrowserDialog
        dialog.ShowNewFolderButton = True
        dialog.SelectedPath = TextBox_OutputPath.Text
        dialog.Description = My.Resources.GlobalString.frmDVDFormatSetting_Button_OpenOutput_Click_PleaseSelectAFolder
        Try
          If dialog.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            TextBox_OutputPath.Text = dialog.SelectedPath
            ' Both the text box and the history setting change only when the user confirms a
            ' folder.
            My.Settings.History_RecordFolder = dialog.SelectedPath
          End If
        Catch ex As Exception
          ' A failure is shown to the user and logged together with the name of the button that
          ' caused it.
          MyMessageBox(Me, ex.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Hand, Nothing)
          LogsForm_Add(ex.Message & " : " & sender.Name)
        End Try

    End Select

  End Sub
  Private Sub FrmSettings_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated, MyBase.Shown
    ' Wired to both Activated and Shown, so the flag is set on whichever event fires first and
    ' stays set.
    If FormLoaded = False Then
      FormLoaded = True
    End If
  End Sub
  Private Sub FrmSettings_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
    Select Case e.KeyData
      ' Escape closes the same way as Cancel, without applying anything.
      Case Keys.Escape
        MyBase.Close()
    End Select
  End Sub
#Region "Recorder"
#Region "variables"
#End Region
#End Region

End Class
