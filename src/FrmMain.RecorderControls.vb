' Builds recording file names, picks a free output path and ties the device, channel and format
' combo boxes to the recorder component, with REC_CurrentInputDevice, REC_CurrentInputChannel and
' REC_OutputFileName as the state its handlers share. A device change must succeed before the
' channel list is refreshed, and a format change maps the combo entry back to the device's format
' index through Recorder_SelectedFormat before filling the MP3 bit rates. Timers poll the input
' volume into the knob, and hold a recording back until some player other than index 4 reports
' status 1. Further handlers run the trial reminder, video aspect ratio and a one-shot audio
' extraction.
Imports System.Threading
Imports System.Management
Imports AudioSoundRecorder

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

#Region "Trial"
#End Region

    ' ***********************************************************************************
    '
    '                                   Recorder_CreateOutputFileName
    '       
    ' ***********************************************************************************
    Friend Shared Function Recorder_CreateOutputFileName() As String
        ' Builds the bare name, without folder or extension, from the saved base name plus a date
        ' or time stamp. The settings choose the stamp type and whether it goes after or before
        ' the name.
        Try
            Dim OutputFileName As String
            Dim DateString As String
            Dim DateFormat As String
            Dim Selection As Double
            Dim Position As Double

            'if no name selected
            If Trim(My.Settings.Recorder_FileRenaimingFileName) = "" Then
                ' A blank or whitespace-only setting is replaced by the localized default and
                ' written back, so later calls see a non-empty name.
                My.Settings.Recorder_FileRenaimingFileName = My.Resources.GlobalString.FileListControl_Add_Audio
            End If
            OutputFileName = My.Settings.Recorder_FileRenaimingFileName

            DateString = ""
            ' Slashes and dots in the culture's short date pattern become dashes so the stamp can
            ' be part of a file name, e.g. "M/d/yyyy" gives "M-d-yyyy" and "dd.MM.yyyy" gives
            ' "dd-MM-yyyy".
            DateFormat = Replace(Globalization.CultureInfo.CurrentCulture.DateTimeFormat.ShortDatePattern, "/", "-")
            DateFormat = Replace(DateFormat, ".", "-")

            Selection = My.Settings.Recorder_FileRenaimingType
            ' Type 0 adds no stamp, 1 the date, 2 the 24-hour time, 3 the date then the time; any
            ' other value leaves DateString empty.
            Select Case Selection
                Case 0
                    DateString = ""
                    Exit Select
                Case 1
                    DateString = String.Format("{0:" & DateFormat & "}", Now)
                    Exit Select
                Case 2
                    DateString = String.Format("{0:HH-mm}", Now)
                    Exit Select
                Case 3
                    DateString = String.Format("{0:" & DateFormat & "_HH-mm}", Now)
                    Exit Select
            End Select
            ' Position 0 appends and 1 prepends, both with an underscore; any other value returns
            ' the base name unchanged. Example: name "Audio", type 2 at 14:05, position 0 gives
            ' "Audio_14-05", while type 0 with position 0 gives "Audio_", since Trim removes only
            ' spaces.
            Position = My.Settings.Recorder_FileRenaimingWhere
            If Position = 0 Then
                OutputFileName = OutputFileName & "_" & DateString
            ElseIf Position = 1 Then
                OutputFileName = DateString & "_" & OutputFileName
            End If

            Return Trim(OutputFileName)
        Catch ex As Exception
            LogsForm_Add("Recorder_CreateOutputFileName : " & ex.ToString)
            ' On any error a fixed name is returned, so callers always get a non-empty string.
            Return "Audio.mp3"
        End Try
    End Function

    ' ***********************************************************************************
    '
    '                                   Recorder_GetOutputFileName
    '       
    ' ***********************************************************************************
    Private Function Recorder_GetOutputFileName(ByVal FileName As String) As String
        ' Returns FileName unchanged when no file exists there; otherwise numbers it in the same
        ' folder until a free path is found.
        Dim ReturnedFileName As String = FileName
        Try
            Dim i As Long

            Dim OutputFileName As String
            Dim BaseFolder As String

            OutputFileName = ReturnedFileName
            BaseFolder = IO.Path.GetDirectoryName(ReturnedFileName)
            If (My.Computer.FileSystem.FileExists(ReturnedFileName)) Then
                i = 1
                ' Trace for an existing "C:\rec\a.mp3": the first pass tries "a 1.mp3" and sets i
                ' to 2; if that also exists, the next pass tries "a 2.mp3", and so on. Each
                ' candidate is built from the original name, so numbers never stack.
                Do While True

                    If (My.Computer.FileSystem.FileExists(OutputFileName)) Then

                        OutputFileName = IO.Path.Combine(BaseFolder, IO.Path.GetFileNameWithoutExtension(ReturnedFileName) & " " & i.ToString & IO.Path.GetExtension(ReturnedFileName))
                        i += 1
                    Else
                        Exit Do
                    End If
                Loop
            End If

            Return OutputFileName

        Catch ex As Exception
            LogsForm_Add("Recorder_GetOutputFileName : " & ReturnedFileName & " " & ex.Message)
            ' On error the caller gets the path it passed in, which may be an existing file.
            Return ReturnedFileName
        End Try
    End Function
    ' ***********************************************************************************
    '
    '                                   Recorder_CreateVuMeter
    '       
    ' ***********************************************************************************
    Private Function Recorder_CreateVuMeter(ByVal ctrlPosition As Label) As IntPtr
        ' Creates a bar meter inside Panel_Recorder_VUMeter, placed from the given label's Left,
        ' Top, Height and Width, passed in that order.
        Try

            Dim m_BarId As IntPtr


            m_BarId = AudioRecorder.GraphicBarsManager.AddAudioGraphicBar(Panel_Recorder_VUMeter.Handle, _
                                                         ctrlPosition.Left, ctrlPosition.Top, ctrlPosition.Height, _
                                                          ctrlPosition.Width)

            ' The bar's scale runs from 0 to 32767; readings fed to it are measured against this
            ' range.
            AudioRecorder.GraphicBarsManager.SetGraphicBarRange(m_BarId, 0, 32767)

            Dim Settings As AudioSoundRecorder.GRAPHIC_BAR_SETTINGS
            Settings = New AudioSoundRecorder.GRAPHIC_BAR_SETTINGS
            ' Settings are read back, changed, then written, so every field except orientation and
            ' automatic drop keeps the component's current value.
            AudioRecorder.GraphicBarsManager.GetGraphicBarSettings(m_BarId, Settings)
            Settings.nOrientation = CType(1, AudioSoundRecorder.enumGraphicBarOrientations)
            Settings.bAutomaticDrop = False
            AudioRecorder.GraphicBarsManager.SetGraphicBarSettings(m_BarId, Settings)

            Return m_BarId
        Catch ex As Exception
            LogsForm_Add("Recorder_CreateVuMeter : " & ex.ToString)
            ' Nothing for an IntPtr is IntPtr.Zero, so a failed creation hands the caller a zero
            ' handle rather than an exception.
            Return Nothing
        End Try
    End Function
    ' ***********************************************************************************
    '
    '                                   Recorder_SelectedFormat
    '       
    ' ***********************************************************************************
    ' The device's index of the selected input format. UpdateInputFormats leaves out formats
    ' above 48000 Hz, so the combo position is not the device's index; an entry that names no
    ' device format ("None", "Enumerating...") keeps its position.
    Private Function Recorder_SelectedFormat() As Short
        ' Names are compared against the device's full format list, and the first exact match
        ' wins.
        Dim DeviceNum As Short = CShort(ComboBox_InputDevices.SelectedIndex)
        For FormatID As Short = 0 To CShort(AudioRecorder.GetInputDeviceFormatCount(DeviceNum) - 1)
            If AudioRecorder.GetInputDeviceFormatName(DeviceNum, FormatID) = CStr(ComboBox_InputFormats.SelectedItem) Then Return FormatID
        Next
        ' Without a match the combo position is used as is, which covers the placeholder entries.
        Return CShort(ComboBox_InputFormats.SelectedIndex)
    End Function
    ' ***********************************************************************************
    '
    '                                   ComboBox_InputDevices_SelectedIndexChanged
    '       
    ' ***********************************************************************************
    Private Sub ComboBox_InputDevices_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox_InputDevices.SelectedIndexChanged
        Try
            Dim Value As Integer
            ' If the component rejects the device, a message is shown and the combo is set back to
            ' the last accepted device; that assignment raises this handler again, which reselects
            ' the previous device.
            Value = CShort(CType(ComboBox_InputDevices.SelectedIndex, Integer))
            If AudioRecorder.SetCurrentInputDevice(Value) <> enumErrorCodes.ERR_OK Then
                MyMessageBox(Me, My.Resources.GlobalString.frmAudioRecorder_ComboBox_InputDevices_SelectedIndexChanged_TheSelectedDeviceIsNotAccessible, "", MessageBoxButtons.OK, MessageBoxIcon.Error, Nothing)

                ComboBox_InputDevices.SelectedIndex = REC_CurrentInputDevice
                Exit Sub
            End If
            ' Only a device the component accepted is stored, so REC_CurrentInputDevice always
            ' names the last device that worked.
            REC_CurrentInputDevice = CShort(CType(ComboBox_InputDevices.SelectedIndex, Integer))

            ' The channel list is rebuilt for the new device, which in turn drives the channel
            ' handler below.
            UpdateInputChannels()

        Catch ex As Exception
            LogsForm_Add("ComboBox_InputDevices_SelectedIndexChanged : " & ex.ToString)
        End Try
    End Sub


    ' ***********************************************************************************
    '
    '                                   ComboBox_InputChannels_SelectedIndexChanged
    '       
    ' ***********************************************************************************
    Private Sub ComboBox_InputChannels_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox_InputChannels.SelectedIndexChanged
        Try
            Dim CurrentVolume As Integer
            ' The channel index is stored before the call, so it is kept even when the component
            ' refuses the switch.
            REC_CurrentInputChannel = CShort(CType(ComboBox_InputChannels.SelectedIndex, Integer))

            If AudioRecorder.SetCurrentInputChannel(REC_CurrentInputDevice, REC_CurrentInputChannel) = enumErrorCodes.ERR_OK Then

                ' After a successful switch the knob shows that channel's volume; a negative
                ' reading is shown as 0.
                CurrentVolume = AudioRecorder.GetCurrentInputChannelVolume(REC_CurrentInputDevice, REC_CurrentInputChannel)
                If CurrentVolume >= 0 Then
                    MyKnob_Volume_Recorder.Value = CurrentVolume
                Else
                    MyKnob_Volume_Recorder.Value = 0
                End If
            End If
        Catch ex As Exception
            LogsForm_Add("ComboBox_InputChannels_SelectedIndexChanged : " & ex.ToString)
        End Try
    End Sub

    ' ***********************************************************************************
    '
    '                                   Timer_Recorder_GetStatus_Tick
    '       
    ' ***********************************************************************************
    Private Sub Timer_Recorder_GetStatus_Tick(sender As Object, e As EventArgs) Handles Timer_Recorder_GetStatus.Tick
        ' Keeps the knob in step with volume changes made outside this form, using the same rule
        ' as the channel handler: negatives become 0.
        Dim CurrentVolume As Integer
        Try

            CurrentVolume = AudioRecorder.GetCurrentInputChannelVolume(REC_CurrentInputDevice, REC_CurrentInputChannel)

            If CurrentVolume >= 0 Then
                ' The knob is assigned only when the value differs, so an unchanged volume does
                ' not touch the control on each tick.
                If MyKnob_Volume_Recorder.Value <> CurrentVolume Then
                    MyKnob_Volume_Recorder.Value = CurrentVolume
                End If

            Else
                If MyKnob_Volume_Recorder.Value <> 0 Then
                    MyKnob_Volume_Recorder.Value = 0
                End If
            End If
        Catch ex As Exception
        End Try


    End Sub

    ' ***********************************************************************************
    '
    '                                   Timer_Init_Recorder_Tick
    '       
    ' ***********************************************************************************
    Private Sub Timer_Init_Recorder_Tick(sender As Object, e As EventArgs) Handles Timer_Init_Recorder.Tick

        ' The timer is turned off first, so recorder setup runs once per enabling. Recorder_Init
        ' runs before SetupRecorder.
        Timer_Init_Recorder.Enabled = False
        Recorder_Init()
        SetupRecorder(False)
    End Sub

    ' ***********************************************************************************
    '
    '                                   ComboBox_InputFormats_SelectedIndexChanged
    '       
    ' ***********************************************************************************
    Private Sub ComboBox_InputFormats_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox_InputFormats.SelectedIndexChanged
        Try
            Dim lMaxBitRates As Integer
            Dim i As Integer
            ' The device's own format index is needed here, because the combo position can differ
            ' from it.
            Dim FormatID As Short = Recorder_SelectedFormat()
            ComboBox_OutputCBR.Items.Clear()
            lMaxBitRates = AudioRecorder.EncodeFormats.MP3.GetMaxBitRates(CType(ComboBox_InputDevices.SelectedIndex, Integer), FormatID)

            ' When the encoder reports no bit rates, the list is left empty and nothing is
            ' selected.
            If lMaxBitRates <= 0 Then Exit Sub

            ComboBox_OutputCBR.Items.Clear()

            For i = 0 To lMaxBitRates - 1
                ComboBox_OutputCBR.Items.Add(AudioRecorder.EncodeFormats.MP3.GetMaxBitRate(CType(ComboBox_InputDevices.SelectedIndex, Integer), FormatID, i))
            Next

            ' The first bit rate is selected by default once the list is filled.
            ComboBox_OutputCBR.SelectedIndex = 0
        Catch ex As Exception
            LogsForm_Add("ComboBox_InputFormats_SelectedIndexChanged : " & ex.ToString)
        End Try
    End Sub


    ' ***********************************************************************************
    '
    '                                   MyKnob_Volume_Recorder_ValueChanged
    '       
    ' ***********************************************************************************
    Private Sub MyKnob_Volume_Recorder_ValueChanged(sender As Object, e As EventArgs) Handles MyKnob_Volume_Recorder.ValueChanged

    End Sub

    ' ***********************************************************************************
    '
    '                                   Label_RecFile_Click
    '       
    ' ***********************************************************************************
    Private Sub Label_RecFile_Click(sender As Object, e As EventArgs) Handles Label_RecFile.Click
        ' Only reacts once a recording has filled the label; the Tag holds the full path while
        ' Text shows only the file name.
        If Label_RecFile.Text <> "" Then
            ' Explorer's /SELECT switch opens the containing folder with the file highlighted; the
            ' path is quoted so spaces in it survive.
            OpenURL("EXPLORER.EXE", "/SELECT, " & Chr(34) & Label_RecFile.Tag & Chr(34))
        End If
    End Sub
    ' ***********************************************************************************
    '
    '                                   Label_RecFile_MouseEnter
    '       
    ' ***********************************************************************************
    Private Sub Label_RecFile_MouseEnter(sender As Object, e As EventArgs) Handles Label_RecFile.MouseEnter
        If Label_RecFile.Text <> "" Then
            ' The hover highlight and hand cursor appear only when there is a file to open.
            Label_RecFile.BackColor = Color.FromArgb(255, 80, 80, 80)
            Label_RecFile.Cursor = Cursors.Hand

        End If
    End Sub
    ' ***********************************************************************************
    '
    '                                   Label_RecFile_MouseLeave
    '       
    ' ***********************************************************************************
    Private Sub Label_RecFile_MouseLeave(sender As Object, e As EventArgs) Handles Label_RecFile.MouseLeave
        ' Leaving always restores the look, whether or not a highlight was set.
        Label_RecFile.BackColor = Color.Transparent
        Label_RecFile.Cursor = Cursors.Arrow
    End Sub

    ' ***********************************************************************************
    '
    '                                   Timer_RecorderWaitForSound_Tick
    '       
    ' ***********************************************************************************

    Private Sub Timer_RecorderWaitForSound_Tick(sender As Object, e As EventArgs) Handles Timer_RecorderWaitForSound.Tick
        Try


            ' The timer is stopped while the check runs and is re-armed only if waiting must go
            ' on, so after a start attempt polling ends.
            Timer_RecorderWaitForSound.Enabled = False
            Dim i As Integer
            Dim Started As Boolean = False
            ' Scans player indices 0 through 40, skipping 4, for the first one whose status equals
            ' 1.
            For i = 0 To 40
                If DJStudio.GetPlayerStatus(CShort(i)) = CType(1, AudioDjStudio.enumPlayerStatus) And i <> 4 Then
                    Started = True
                    Exit For
                End If
            Next
            ' With no such player the waiting label stays up and the next tick checks again.
            If Started = False Then
                Label_Recorder_Waiting.Visible = True
                Timer_RecorderWaitForSound.Enabled = True
                Exit Sub
            End If
            ' Only a successful start swaps the button to its "cmd_Start" tag and pause image and
            ' shows the file; the waiting label is hidden either way.
            If AudioRecorder.Start(REC_CurrentInputDevice, REC_CurrentInputChannel, REC_OutputFileName) = enumErrorCodes.ERR_OK Then
                Button_Rec.Tag = "cmd_Start"
                Button_Rec.Image = My.Resources.Resources.record_pause
                AdjustDpiScale.AdjustButtonImageDpiScale(Button_Rec)
                Label_RecFile.Text = "File : " & IO.Path.GetFileName(REC_OutputFileName)
                Label_RecFile.Tag = REC_OutputFileName
            End If
            Label_Recorder_Waiting.Visible = False

        Catch ex As Exception
            LogsForm_Add(ex.ToString & "frmMain :Timer_RecorderWaitForSound_Tick : ")
        End Try
    End Sub

    ' ***********************************************************************************
    '
    '                                   Timer_Trial_Stop_Tick
    '       
    ' ***********************************************************************************

    Private Sub Timer_Trial_Stop_Tick(sender As Object, e As EventArgs) Handles Timer_Trial_Stop.Tick
        Try

            ' Counts ticks; the reminder fires at 30 ticks, or on the first tick once
            ' ShowMessageTime is 4 or more. Example: with ShowMessageTime at 3 it takes 30 ticks,
            ' and if the product stays unactivated the count becomes 4, so the next enabled timer
            ' fires at once.
            Trial_30MinValue += 1
            If Trial_30MinValue >= 30 Or My.Settings.ShowMessageTime >= 4 Then

                Trial_30MinValue = 0
                Dim i As Integer
                Dim Timeout As Integer
                ' Players 0 through 39 are stopped, and the recorder is stopped only when in state
                ' 4 or 1.
                For i = 0 To 39
                    DJStudio.StopPlayer(CShort(i))
                Next
                If AudioRecorder.GetRecorderStatus = CType(4, enumRecorderStates) Or AudioRecorder.GetRecorderStatus = CType(1, enumRecorderStates) Then
                    AudioRecorder.Stop()
                End If

                ' Pending window messages are processed and the thread pauses half a second before
                ' the window is restored and the dialog opens.
                My.Application.DoEvents()
                Thread.Sleep(500)
                If Me.WindowState = FormWindowState.Minimized Then
                    Me.WindowState = FormWindowState.Normal
                End If
                ' The timer is switched off, so the reminder shows once per enabling.
                Timer_Trial_Stop.Enabled = False

                Dim Msg As New FrmTrialReminder
                With Msg
                    ' From ShowMessageTime 8 upward the dialog gets the expired title and text;
                    ' below that it keeps its own defaults.
                    If My.Settings.ShowMessageTime >= 8 Then
                        .TitleMsg = My.Resources.GlobalString.FrmMain_Timer_Trial_Stop_Tick_YourTrialPeriodHasExpired
                        .TextMsg = My.Resources.GlobalString.FrmMain_Timer_Trial_Stop_Tick_YouCanContinueToUseDJMusicMixerByPurchasingTheSoftware
                    End If
                End With
                ' OK in the reminder leads straight to the activation dialog.
                If Msg.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                    FrmActivate.ShowDialog(Me)
                End If

                ' Each reminder that ends without activation raises ShowMessageTime by one, which
                ' moves it past the 4 and 8 thresholds above.
                If DJMusicMixer.Activate.App_IsActivated <> DJMusicMixer.Activate.LicenseReportType.Activated Then
                    Timeout = My.Settings.ShowMessageTime
                    Timeout += 1
                    My.Settings.ShowMessageTime = Timeout
                    BringToFront()
                End If
            End If
        Catch ex As Exception
            LogsForm_Add(ex.ToString & "FRMMAIN : Timer_Trial_Stop_Tick : ")
        End Try
    End Sub


    ' ***********************************************************************************
    '
    '                                   GetKeepAspectRatio
    '       
    ' ***********************************************************************************
    Friend Function GetKeepAspectRatio() As Boolean
        Return checkBoxKeepAspectRatio.Checked
    End Function
    ' ***********************************************************************************
    '
    '                                   CheckBoxKeepAspectRatio_CheckedChanged
    '       
    ' ***********************************************************************************
    Private Sub CheckBoxKeepAspectRatio_CheckedChanged(sender As Object, e As EventArgs) Handles checkBoxKeepAspectRatio.CheckedChanged
        ' Ignored until FormLoaded is set, so setting the box during startup leaves the video
        ' output alone.
        If FormLoaded Then
            Try
                If checkBoxKeepAspectRatio.Checked Then
                    ' Both players 0 and 1 and mixer layers 0 and 1 are changed together, keeping
                    ' players and layers in agreement.
                    DJStudio.DisplayVideoPlayer.KeepAspectRatio(0, True)
                    DJStudio.DisplayVideoPlayer.KeepAspectRatio(1, True)
                    DJStudio.DisplayVideoMixer.LayerKeepAspectRatio(m_VideoMixerUniqueID, 0)
                    DJStudio.DisplayVideoMixer.LayerKeepAspectRatio(m_VideoMixerUniqueID, 1)
                Else
                    DJStudio.DisplayVideoPlayer.KeepAspectRatio(0, False)
                    DJStudio.DisplayVideoPlayer.KeepAspectRatio(1, False)
                    ' Turning the option off resets both layers to position 0,0 and size 100,100.
                    DJStudio.DisplayVideoMixer.LayerMove(m_VideoMixerUniqueID, 0, 0, 0, 100, 100)
                    DJStudio.DisplayVideoMixer.LayerMove(m_VideoMixerUniqueID, 1, 0, 0, 100, 100)
                End If
            Catch ex As Exception
                LogsForm_Add(ex.ToString & "Error on checkBoxKeepAspectRatio_CheckedChanged ")
            End Try
        End If
    End Sub
    ' ***********************************************************************************
    '
    '                                   Timer_ExtractAudio_Tick
    '       
    ' ***********************************************************************************
    Private Sub Timer_ExtractAudio_Tick(sender As Object, e As EventArgs) Handles Timer_ExtractAudio.Tick
        ' One-shot: the timer is disabled before the call, so extraction is requested once per
        ' enabling for the player in ExtractAudioPlayerIndex.
        Timer_ExtractAudio.Enabled = False
        DJStudio.DisplayVideoPlayer.IsExtractAudio(ExtractAudioPlayerIndex, True)
    End Sub
End Class
