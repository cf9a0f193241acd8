Partial Public Class FrmSettings
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shows the page of tab 1 (Playback), 2 (Recording) or 3 (General).
    ''' </summary>
    Private Sub ChangeMainTab(ByVal TabIndex As Integer)
        Panel_Playback.Visible = (TabIndex = 1)
        Panel_Recording.Visible = (TabIndex = 2)
        Panel_General.Visible = (TabIndex = 3)
    End Sub

    Private Sub Button_Tab_Click(sender As Object, e As EventArgs) Handles Button_Tab1.Click, Button_Tab2.Click, Button_Tab3.Click
        ChangeMainTab(CInt(Strings.Right(sender.Name, 1)))
    End Sub

    ''' <summary>
    ''' Shows the file name the recorder builds from the saved naming settings.
    ''' </summary>
    Private Sub CreateOutputFileNameEx()
        Label_Example.Text = My.Resources.GlobalString.frmAudioRecorderPreferences_CreateOutputFileNameEx_Example & ": " & FrmMain.Recorder_CreateOutputFileName() & ".mp3"
    End Sub

    ''' <summary>
    ''' Fills the recorder lists from the recorder of the main form the way its SetupRecorder,
    ''' UpdateInputChannels, UpdateInputFormats and ComboBox_InputFormats_SelectedIndexChanged fill
    ''' its own, so an index means the same entry in both forms.
    ''' </summary>
    Private Sub SetupRecorder()
        REC_TotalInputDevices = m_AudioRecorder.GetInputDevicesCount()
        REC_TotalSoundDevices = REC_TotalInputDevices
        If REC_TotalInputDevices = 0 Then Exit Sub
        For Index As Short = 0 To REC_TotalInputDevices - 1
            ComboBox_InputDevices.Items.Add(m_AudioRecorder.GetInputDeviceName(Index))
        Next
        ComboBox_InputDevices.SelectedIndex = REC_CurrentInputDevice
        For Index As Short = 0 To m_AudioRecorder.GetInputDeviceChannelsCount(REC_CurrentInputDevice) - 1
            ComboBox_InputChannels.Items.Add(m_AudioRecorder.GetInputDeviceChannelName(REC_CurrentInputDevice, Index))
        Next
        REC_CurrentInputChannel = m_AudioRecorder.GetInputDeviceChannel(REC_CurrentInputDevice)
        ComboBox_InputChannels.SelectedIndex = REC_CurrentInputChannel
        For Index As Short = 0 To m_AudioRecorder.GetInputDeviceFormatCount(REC_CurrentInputDevice) - 1
            Dim FormatName As String = m_AudioRecorder.GetInputDeviceFormatName(REC_CurrentInputDevice, Index)
            If Val(FormatName) <= 48000 Then ComboBox_InputFormats.Items.Add(FormatName)
        Next
        ComboBox_InputFormats.SelectedIndex = ComboBox_InputFormats.Items.Count - 1
        For Index As Integer = 0 To m_AudioRecorder.EncodeFormats.MP3.GetMaxBitRates(REC_CurrentInputDevice, 0) - 1
            ComboBox_OutputCBR.Items.Add(m_AudioRecorder.EncodeFormats.MP3.GetMaxBitRate(REC_CurrentInputDevice, 0, Index))
        Next
        If ComboBox_OutputCBR.Items.Count > 0 Then ComboBox_OutputCBR.SelectedIndex = 0
    End Sub
End Class
