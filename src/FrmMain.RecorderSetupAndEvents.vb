Partial Public Class FrmMain
    Inherits Form

#Disable Warning CA2213 ' Disposable fields should be disposed
#Enable Warning CA2213 ' Disposable fields should be disposed
#Disable Warning CA2213 ' Disposable fields should be disposed
#Enable Warning CA2213 ' Disposable fields should be disposed
#Disable Warning CA2213 ' Disposable fields should be disposed
#Enable Warning CA2213 ' Disposable fields should be disposed
#Disable Warning CA2213 ' Disposable fields should be disposed
#Enable Warning CA2213 ' Disposable fields should be disposed
#Disable Warning CA2213 ' Disposable fields should be disposed
#Enable Warning CA2213 ' Disposable fields should be disposed
#Disable Warning CA2213 ' Disposable fields should be disposed
#Enable Warning CA2213 ' Disposable fields should be disposed
#Disable Warning CA2213 ' Disposable fields should be disposed
#Enable Warning CA2213 ' Disposable fields should be disposed
#Disable Warning CA2213 ' Disposable fields should be disposed
#Enable Warning CA2213 ' Disposable fields should be disposed
#Disable Warning CA2213 ' Disposable fields should be disposed
#Enable Warning CA2213 ' Disposable fields should be disposed
#Disable Warning CA2213 ' Disposable fields should be disposed
#Enable Warning CA2213 ' Disposable fields should be disposed
#Disable Warning CA2213 ' Disposable fields should be disposed
#Enable Warning CA2213 ' Disposable fields should be disposed
#Disable Warning CA2213 ' Disposable fields should be disposed
#Enable Warning CA2213 ' Disposable fields should be disposed
#Disable Warning CA2213 ' Disposable fields should be disposed
#Enable Warning CA2213 ' Disposable fields should be disposed
#Disable Warning CA2213 ' Disposable fields should be disposed
#Enable Warning CA2213 ' Disposable fields should be disposed
#Disable Warning CA2213 ' Disposable fields should be disposed
#Enable Warning CA2213 ' Disposable fields should be disposed
#Disable Warning CA2213 ' Disposable fields should be disposed
#Enable Warning CA2213 ' Disposable fields should be disposed
#Disable Warning CA2213 ' Disposable fields should be disposed
#Enable Warning CA2213 ' Disposable fields should be disposed
#Disable Warning CA2213 ' Disposable fields should be disposed
#Enable Warning CA2213 ' Disposable fields should be disposed

    ' *********************************************************************************************************************************
    '
    ' Create the recorder form 
    '
    ' *********************************************************************************************************************************
    Private Function SetupRecorder(Optional silence_mode As Boolean = True) As Boolean
        Try
            ComboBox_InputDevices.Items.Clear()
            ComboBox_InputChannels.Items.Clear()

            ' Check if we have input devices connected
            REC_TotalInputDevices = AudioRecorder.GetInputDevicesCount()

            ' With no input device, setup stops before InitRecordingSystem, so neither the ready
            ' timer nor the status timer is started. The message is shown only when silence_mode
            ' is True, which is the default.
            If REC_TotalInputDevices = 0 Then
                If silence_mode Then
                    MyMessageBox(Me, My.Resources.GlobalString.frmAudioRecorder_SetupRecorder_NoSuitableDevicesWereFoundPleaseConnectARecordingDeviceToStartRecording, My.Resources.GlobalString.frmAudioRecorder_SetupRecorder_NoDeviceFound, MessageBoxButtons.OK, MessageBoxIcon.None, My.Resources.no_input_device)
                End If
                Return False
            End If

            ' Reset the encoder settings and initialize the recording system
            With AudioRecorder
                ' Every encoder setting is reset to WAV defaults before initialization. The MP3
                ' output settings are applied only when a recording starts.
                .AacCustomParams = Nothing
                .AacEncodeMode = AudioSoundRecorder.enumAacEncodeModes.AacDefault
                .AacQuality = 0.0F
                .AacUseCustomParams = False
                .EncodingFormatForRecording = AudioSoundRecorder.enumEncodingFormats.EncodeWav
                .EncodingFormatForPlayback = AudioSoundRecorder.enumEncodingFormats.EncodeWav
                .EncodingFormatForEditing = AudioSoundRecorder.enumEncodingFormats.EncodeWav
                .FlacCompressionLevel = 0
                .Mp3Bitrate = 0
                .Mp3CustomParams = Nothing
                .Mp3UseCustomParams = False
                .Mp3EncodeMode = AudioSoundRecorder.enumMp3EncodeModes.Mp3Presets
                .Mp3EncodePreset = AudioSoundRecorder.enumMp3EncodePresets.PresetDefault
                .Mp3VbrQuality = 0
                .OggCustomParams = Nothing
                .OggUseCustomParams = False
                .OggEncodeMode = AudioSoundRecorder.enumOggEncodeModes.OggQuality
                .OggQuality = 0.0F
                .OggBitrate = 0
                .WmaProfileIndex = -1
                .WmaEncodeMode = AudioSoundRecorder.enumWmaEncodeModes.WmaCbr
                .WmaQuality = 100
                .InitRecordingSystem()
            End With

            ' Enable the timer that waits for the initialization to complete
            Timer_RecorderReady.Enabled = True

            ' enable the timer to poll the recorder state
            Timer_Recorder_GetStatus.Enabled = True

            ' Fill the drop down list of input devices
            For Index As Integer = 0 To REC_TotalInputDevices - 1 Step +1

                ComboBox_InputDevices.Items.Add(AudioRecorder.GetInputDeviceName(CShort(Index)))

            Next Index

            ' REC_CurrentInputDevice must be set before UpdateInputChannels, which reads it to
            ' list the channels.
            REC_CurrentInputDevice = 0
            ComboBox_InputDevices.SelectedIndex = REC_CurrentInputDevice

            UpdateInputChannels()

            ' VU meter values are received through events only
            AudioRecorder.DisplayVUMeter.Create(IntPtr.Zero)

            ' The VU meter windows are created after DisplayVUMeter.Create, and their handles are
            ' kept for SetVuMeterPeak.
            REC_hWndVuMeterLeft = Recorder_CreateVuMeter(labelVuMeterLeft)
            REC_hWndVuMeterRight = Recorder_CreateVuMeter(labelVuMeterRight)

            ' Get the volume of the current input device/channel
            Dim UD As Integer = AudioRecorder.GetInputDeviceChannelVolume(CShort(REC_CurrentInputDevice), CShort(REC_CurrentInputChannel))

            ' A negative volume is treated as unavailable and the knob starts at 0.
            If UD >= 0 Then
                ' Initialize the volume knob to the channel volume
                MyKnob_Volume_Recorder.Value = UD
            Else
                ' Initialize volume to 0
                MyKnob_Volume_Recorder.Value = 0
            End If

            ' Tag "Rec" marks the recorder as idle for Button_Rec_Click.
            Button_Rec.Tag = "Rec"
            Button_Rec.Image = My.Resources.record_rec
            AdjustDpiScale.AdjustButtonImageDpiScale(Button_Rec)

            Return True
        Catch ex As Exception

            ' Any failure during setup is only logged, and the caller gets False.
            LogsForm_Add("The following error occurred while setting up the audio recorder. " & ex.Message)
            Return False
        End Try

    End Function

    ' *********************************************************************************************************************************
    '
    ' Update input channels (for this input device)
    '
    ' *********************************************************************************************************************************
    Private Sub UpdateInputChannels()
        Try
            ComboBox_InputChannels.Items.Clear()

            ' Fill the drop down list of input channels for this input device 
            Dim TotalChannels As Integer = AudioRecorder.GetInputDeviceChannelsCount(CShort(REC_CurrentInputDevice)) - 1

            For Index As Integer = 0 To TotalChannels Step +1
                ComboBox_InputChannels.Items.Add(AudioRecorder.GetInputDeviceChannelName(CShort(REC_CurrentInputDevice), CShort(Index)))
            Next Index

            ' This selects the channel the device currently uses. If that index is outside the
            ' list, SelectedIndex throws and the error is shown and logged.
            REC_CurrentInputChannel = AudioRecorder.GetInputDeviceChannel(CShort(REC_CurrentInputDevice))
            ComboBox_InputChannels.SelectedIndex = REC_CurrentInputChannel

            ' Update the format too
            UpdateInputFormats()

        Catch ex As Exception
            ' Errors are both shown to the user and logged, and the channel list may be left
            ' partly filled.
            MyMessageBox(Me, ex.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Stop, Nothing)

            LogsForm_Add("The following error occurred while updating the recording input channel. " & ex.Message)
        End Try

    End Sub

    ' *********************************************************************************************************************************
    '
    ' Update input formats (for this input device&channel)
    '
    ' *********************************************************************************************************************************
    Private Sub UpdateInputFormats()
        Try
            ' Current input device
            Dim DeviceNum As Integer = CShort(ComboBox_InputDevices.SelectedIndex)

            Dim TotalFormats As Integer = AudioRecorder.GetInputDeviceFormatCount(CShort(DeviceNum))

            ComboBox_InputFormats.Items.Clear()

            ' A negative count means the device formats are still being enumerated.
            ' Timer_RecorderReady calls this method again once the recorder has left
            ' RecorderNotDefined.
            If TotalFormats < 0 Then
                ' The formats are still being enumerated
                ComboBox_InputFormats.Items.Add(My.Resources.GlobalString.FrmMain_UpdateInputFormats_Enumerating & "...")
                ComboBox_InputFormats.[Enabled] = False

            ElseIf (TotalFormats <> 0) Then

                ' Enumerate availables formats
                ComboBox_InputFormats.[Enabled] = True

                ' This is the last format index, for example 3 when TotalFormats is 4.
                Dim MaxChannels As Integer = TotalFormats - 1

                For FormatID As Integer = 0 To MaxChannels Step +1

                    Dim Channels As String = AudioRecorder.GetInputDeviceFormatName(CShort(DeviceNum), CShort(FormatID))

                    ' Only formats whose name begins with a number of at most 48000 are listed;
                    ' Val reads that leading number, e.g. 8000 from "8000 Hz, 16 bits, Mono".
                    If Val(Channels) <= 48000 Then
                        ComboBox_InputFormats.Items.Add(Channels)
                    End If

                Next FormatID

            Else
                ComboBox_InputFormats.Items.Add(My.Resources.GlobalString.FrmMain_UpdateInputFormats_None)
                ComboBox_InputFormats.[Enabled] = False
            End If

            ' Select the last format
            ComboBox_InputFormats.SelectedIndex = ComboBox_InputFormats.Items.Count - 1
        Catch ex As Exception
            MyMessageBox(Me, ex.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Stop, Nothing)

            LogsForm_Add("The following error occurred while updating the recording input formats. " & ex.Message)
        End Try
    End Sub
    ' *********************************************************************************************************************************
    '
    ' Waiting for recorder initialization
    '
    ' *********************************************************************************************************************************
    Private Sub Timer_RecorderReady_Tick(sender As Object, e As EventArgs) Handles Timer_RecorderReady.Tick
        Try
            Dim nState = CInt(AudioRecorder.RecorderState)

            ' While the recorder is still RecorderNotDefined, initialization has not finished, so
            ' keep polling on the next tick.
            If nState = CInt(AudioSoundRecorder.enumRecorderStates.RecorderNotDefined) Then
                Return
            End If

            ' The timer is switched off before the refresh so the format list is rebuilt only once
            ' per initialization.
            Timer_RecorderReady.Enabled = False

            UpdateInputFormats()
        Catch ex As Exception
            LogsForm_Add("The following error occurred while starting the audio recorder. " & ex.Message)
        End Try
    End Sub

    ' *********************************************************************************************************************************
    '
    ' Events sent by the recorder 
    '
    ' *********************************************************************************************************************************
    Private Sub AudioSoundRecorder_RecordingDuration(sender As Object, e As AudioSoundRecorder.RecordingDurationEventArgs)
        ' Display the recording duration
        Label_RecDuration.Text = AudioRecorder.SampleTimeToString(e.nDuration, True, True)
    End Sub

    Private Sub AudioSoundRecorder_RecordingSize(sender As Object, e As AudioSoundRecorder.RecordingSizeEventArgs)
        ' Display the output file size
        Label_RecSize.Text = My.Resources.GlobalString.frmAudioRecorder_Button_Rec_Click_Size & " : " & RoundObjectSize(BytesConvert(e.nDataSize))
    End Sub

    Private Sub AudioSoundRecorder_RecordingStarted(sender As Object, e As EventArgs)
        ' Change the status Record to Pause
        Button_Rec.Text = My.Resources.GlobalString.frmAudioRecorder_AudioSoundRecorder1_RecordingStarted_Pause
    End Sub

    ''' <summary>
    ''' Tag goes back to "Rec" so the next click on the record button starts a fresh recording
    ''' instead of pausing.
    ''' </summary>
    Private Sub AudioSoundRecorder_RecordingStopped(sender As Object, e As AudioSoundRecorder.RecordingStoppedEventArgs)
        Button_Stop.Enabled = False

        Button_Rec.Text = My.Resources.GlobalString.frmAudioRecorder_SetFormCtrlText_REC

        Button_Rec.Tag = "Rec"

        Me.Timer_Recorder_Blink.Enabled = False
        BlinkValue = True

        ' bResult False means the session ended abnormally. The error code is logged only when it
        ' is not ERR_NOERROR.
        If e.bResult = False Then
            MyMessageBox(Me, My.Resources.GlobalString.frmAudioRecorder_AudioSoundRecorder1_RecordingStopped_RecordingSessionWasTerminated, "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation, Nothing)
            If AudioRecorder.GetLastErrorCode <> AudioSoundRecorder.enumErrorCodes.ERR_NOERROR Then
                LogsForm_Add("Error:" & AudioRecorder.GetLastErrorCode.ToString())
            End If
        End If

        AudioRecorder.GraphicBarsManager.SetVuMeterPeak(REC_hWndVuMeterLeft, 0)
        labelVuMeterLeft.Dispose()
        labelVuMeterRight.Dispose()
        AudioRecorder.GraphicBarsManager.SetVuMeterPeak(REC_hWndVuMeterRight, 0)

        AdjustDpiScale.AdjustButtonImageDpiScale(Button_Rec)
        Button_Rec.BackColor = REC_Button_Color

        Button_Rec.Image = My.Resources.record_rec

    End Sub


    Private Sub AudioSoundRecorder_RecordingPaused(sender As Object, e As EventArgs)
        ' Change the status Resume to Record 
        Button_Rec.Text = My.Resources.GlobalString.frmAudioRecorder_AudioSoundRecorder1_RecordingPaused_Resume
        ' A non-"Rec" tag keeps the click handler in the pause/resume branch.
        Button_Rec.Tag = "Pause"
        Button_Rec.Image = My.Resources.record_pause
        AdjustDpiScale.AdjustButtonImageDpiScale(Button_Rec)

        ' The record button blinks only while paused. Resume and stop switch the timer off again.
        Me.Timer_Recorder_Blink.[Enabled] = True
    End Sub


    Private Sub AudioSoundRecorder_RecordingResumed(sender As Object, e As EventArgs)
        Button_Rec.Text = My.Resources.GlobalString.frmAudioRecorder_AudioSoundRecorder1_RecordingStarted_Pause
        Button_Rec.Tag = "Resume"
        Button_Rec.Image = My.Resources.record_pause
        AdjustDpiScale.AdjustButtonImageDpiScale(Button_Rec)
        Button_Rec.BackColor = REC_Button_Color

        ' BlinkValue is left True so the next pause starts from a known phase. The first tick sets
        ' REC_Button_Color and the second sets the skin color.
        Me.Timer_Recorder_Blink.[Enabled] = False
        BlinkValue = True
    End Sub

    Private Sub AudioSoundRecorder_VUMeterValueChange(sender As Object, e As AudioSoundRecorder.VUMeterValueChangeEventArgs)

        AudioRecorder.GraphicBarsManager.SetVuMeterPeak(REC_hWndVuMeterLeft, e.nPeakLeft)
        AudioRecorder.GraphicBarsManager.SetVuMeterPeak(REC_hWndVuMeterRight, e.nPeakRight)

        ' The peaks were already drawn above. While paused they are forced back to 0, so the
        ' meters stay empty.
        If (AudioRecorder.RecorderState = AudioSoundRecorder.enumRecorderStates.RecorderPaused) Then
            AudioRecorder.GraphicBarsManager.SetVuMeterPeak(REC_hWndVuMeterLeft, 0)
            AudioRecorder.GraphicBarsManager.SetVuMeterPeak(REC_hWndVuMeterRight, 0)
        End If

    End Sub

    ' *********************************************************************************************************************************
    '
    ' Blink the Rec button
    '
    ' *********************************************************************************************************************************
    Private Sub Timer_Recorder_Blink_Tick(sender As Object, e As EventArgs) Handles Timer_Recorder_Blink.Tick
        BlinkValue = Not BlinkValue

        If (BlinkValue) Then
            Button_Rec.BackColor = SkinColors.Color_Button
        Else
            Button_Rec.BackColor = REC_Button_Color
        End If

    End Sub


    ' *********************************************************************************************************************************
    '
    ' Record
    '
    ' *********************************************************************************************************************************
    Private Sub Button_Rec_Click(sender As Object, e As EventArgs) Handles Button_Rec.Click, Button_Stop.Click, Button_Rec_Settings.Click
        Try
            ' The branch is picked by the Name of the control that raised the event, "Rec", "Stop"
            ' or "Settings"; the captions change while recording.
            Dim txt As Object = sender.Name


            If txt = "Rec" Then



                ' The no-device message appears only after the form has loaded.
                If Me.REC_TotalInputDevices = 0 And FormLoaded Then
                    MyMessageBox(Me, My.Resources.GlobalString.frmAudioRecorder_SetupRecorder_NoSuitableDevicesWereFoundPleaseConnectARecordingDeviceToStartRecording, My.Resources.GlobalString.frmAudioRecorder_SetupRecorder_NoDeviceFound, MessageBoxButtons.OK, MessageBoxIcon.None, My.Resources.no_input_device)
                    Return
                End If

                ' Tag "Rec" means no session is open, so a new recording is prepared. Tags "Pause"
                ' and "Resume" route the click to pause or resume instead.
                If Button_Rec.Tag = "Rec" Then

                    ' Start recording with silence detection
                    AudioRecorder.DiscardSilenceMode = CheckBox_DiscardSilence.Checked
                    If CheckBox_DiscardSilence.Checked Then
                        ' The threshold is set on every start so a previous run's value never
                        ' carries over.
                        AudioRecorder.SetSilenceDetectionThreshold(1000)
                    Else
                        AudioRecorder.SetSilenceDetectionThreshold(0)
                    End If

                    AudioRecorder.EncodeFormats.ForRecording = AudioSoundRecorder.enumEncodingFormats.EncodeMP3
                    AudioRecorder.EncodeFormats.MP3.EncodeMode = AudioSoundRecorder.enumMp3EncodeModes.Mp3Cbr


                    ' The selected bitrate item must convert to a number for the CBR setting.
                    AudioRecorder.EncodeFormats.MP3.CBR = CLng(ComboBox_OutputCBR.SelectedItem)
                    AudioRecorder.EncodeFormats.ResampleMode = AudioSoundRecorder.enumResampleModes.Sampling
                    ' The resample format is the device's index of the selected format.
                    AudioRecorder.EncodeFormats.ResampleFormat = Recorder_SelectedFormat()


                    ' The history folder is created before the output path is built inside it.
                    If Not My.Computer.FileSystem.DirectoryExists(My.Settings.History_RecordFolder) Then
                        My.Computer.FileSystem.CreateDirectory(My.Settings.History_RecordFolder)
                    End If


                    REC_OutputFileName = Recorder_GetOutputFileName(IO.Path.Combine(My.Settings.History_RecordFolder, Recorder_CreateOutputFileName() & ".mp3"))
                    ' The size, duration and file labels are cleared before the new session
                    ' reports its values.
                    Label_RecSize.Text = ""
                    Label_RecDuration.Text = "00:00:00"
                    Label_RecFile.Text = ""


                    ' Recording is not started here. Timer_RecorderWaitForSound takes over, and
                    ' Stop is enabled so the wait can be cancelled.
                    Timer_RecorderWaitForSound.Enabled = True
                    Button_Stop.Enabled = True

                ElseIf Not Label_Recorder_Waiting.Visible Then

                    ' Any state other than RecorderRecording is treated as paused and resumed.
                    If AudioRecorder.RecorderState <> AudioSoundRecorder.enumRecorderStates.RecorderRecording Then
                        ' Resume
                        AudioRecorder.Resume()
                    ElseIf AudioRecorder.RecorderState = AudioSoundRecorder.enumRecorderStates.RecorderRecording Then
                        ' Pause
                        AudioRecorder.Pause()
                    End If

                End If

            ElseIf txt = "Stop" Then

                ' While the waiting label is shown, Stop only cancels the wait. AudioRecorder.Stop
                ' is called only after the waiting label is hidden.
                If Not Label_Recorder_Waiting.Visible Then
                    AudioRecorder.Stop()
                Else
                    ' Still waiting for sound: cancel the recording
                    Timer_RecorderWaitForSound.Enabled = False
                    Button_Stop.Enabled = False
                    Label_Recorder_Waiting.Visible = False
                End If

            ElseIf txt = "Settings" Then
                ShowSetting(2)
            End If

        Catch ex As Exception
            ' sender.Text is read late-bound, so the failing caption is included in the log.
            LogsForm_Add(CStr("An error occurred while starting to record audio " & sender.Text & ": " & ex.Message))
        End Try
    End Sub
End Class
